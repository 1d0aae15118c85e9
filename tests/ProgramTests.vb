''' <summary>
''' The start, the update check, Generate with its download, the information box and the topic link,
''' through the program's own forms, against the update-server stand-in on 127.0.0.1.
''' </summary>
<Collection("UI")>
Public Class ProgramTests
    Inherits UiTests

    <Fact>
    Public Sub StartOpensTheMainWindowWithItsTitle()
        ' Stays Nothing unless a tick saw the main window visible, so the assertion below also
        ' fails if the window never appeared.
        Dim title As String = Nothing
        Ui.Run(Sub()
                   ' The entry point doesn't return while its main window is open, so the check
                   ' comes from a timer started beforehand, whose ticks run while the entry point
                   ' pumps messages; closing the window lets the call return.
                   Using watcher As New Windows.Forms.Timer With {.Interval = 50}
                       AddHandler watcher.Tick, Sub()
                                                    Dim main = Application.OpenForms.OfType(Of menual)().FirstOrDefault()
                                                    If main IsNot Nothing AndAlso main.Visible Then
                                                        title = main.Text
                                                        main.Close()
                                                    End If
                                                End Sub
                       watcher.Start()
                       GetType(menual).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                   End Using
               End Sub)
        Assert.Equal("Bukkit configurator 2.0.3.1", title)
    End Sub

    <Fact>
    Public Sub UpdateCheckThatReachesTheServerIsIdleAndEnablesTheButtons()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   ' ShownMainWindow already waited for the status, but the buttons are polled,
                   ' since enabling them may lag behind it.
                   Assert.Equal("Status: Idle", form.Status_Text.Text)
                   WaitFor(Function() form.Button1.Enabled AndAlso form.Information.Enabled AndAlso form.TopicLink.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckWithoutTheServerWarnsAndKeepsTheButtonsDisabled()
        ' Port 0 takes a free loopback port, and stopping the listener at once leaves nothing
        ' answering there, so every request fails to connect; this replaces the proxy the UiTests
        ' constructor set, and the next test's constructor sets it back.
        Dim nobody As New Sockets.TcpListener(IPAddress.Loopback, 0)
        nobody.Start()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(nobody.LocalEndpoint, IPEndPoint).Port)
        nobody.Stop()
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   ' Besides the warning, none of the three buttons that need the server may be
                   ' enabled.
                   Assert.Equal("Status: WARNING! Can't connect to update server - Internet down?", form.Status_Text.Text)
                   Assert.False(form.Button1.Enabled OrElse form.Information.Enabled OrElse form.TopicLink.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GenerateWritesTheFilesAndDownloadsTheJar()
        InNewFolder(Sub(folder)
            ' Declared outside the lambda so the later Ui.Run calls, on the same UI thread, reuse
            ' this still-open window.
            Dim form As menual = Nothing
            Dim boxes As New List(Of String)
            Ui.Run(Sub()
                       form = ShownMainWindow()
                       WaitFor(Function() form.Button1.Enabled)
                       form.Motd.Text = "Test server"
                       ' The button's text is set directly; Generate writes white-list=True from
                       ' it.
                       form.WhiteListButton.Text = "Whitelist: Enabled"
                       menual.Whitelist_list = "alice" & vbCrLf & "bob"
                       menual.Operator_list = "alice"
                       form.memmen.Checked = True
                       form.memamount.Text = "2000"
                       ' Generate is clicked twice more while it downloads.
                       Dim downloader = Global.Bukkit_Configurator_ReBuIlD_.My.MyProject.Forms.frmMain
                       ' Nothing first, so the lambda can name its own delegate and remove it,
                       ' keeping the two extra clicks to the first activation.
                       Dim clickAgain As EventHandler = Nothing
                       clickAgain = Sub(s, ev)
                                        RemoveHandler downloader.Activated, clickAgain
                                        form.Button1.PerformClick()
                                        form.Button1.PerformClick()
                                    End Sub
                       AddHandler downloader.Activated, clickAgain
                       ' The click runs inside CloseMessageBoxes so the timer records and closes
                       ' its message boxes; the file checks below rely on the click returning only
                       ' once the download is done.
                       CloseMessageBoxes(boxes, Sub() form.Button1.PerformClick())
                   End Sub)
            ' Exactly two boxes: one per extra click, none from the first click.
            Assert.Equal({"Whoops|Still generating! Please wait.", "Whoops|Still generating! Please wait."}, boxes)
            Dim properties = File.ReadAllLines(Path.Combine(folder, "server.properties"))
            Assert.Contains("motd=Test server", properties)
            Assert.Contains("white-list=True", properties)
            ' Port, view distance, difficulty and protection are the values written when those
            ' fields are left untouched.
            Assert.Contains("server-port=25565", properties)
            Assert.Contains("view-distance=10", properties)
            Assert.Contains("difficulty=1", properties)
            Assert.Contains("spawn-protection=16", properties)
            Assert.Equal("alice" & vbCrLf & "bob", File.ReadAllText(Path.Combine(folder, "whitelist.txt")))
            ' The jar must match the served file byte for byte.
            Assert.Equal(File.ReadAllBytes(Path.Combine(ServedFolder, "bukkitconf", "craftbukkit.jar")), File.ReadAllBytes(Path.Combine(folder, "craftbukkit.jar")))
            ' Xms is half of Xmx: 2000 from memamount gives 1000.
            Assert.Equal("java -server -Xmx2000M -Xms1000M -jar craftbukkit.jar", File.ReadAllText(Path.Combine(folder, "run.bat")))
            Assert.Equal("alice", File.ReadAllText(Path.Combine(folder, "op.txt")))

            ' Now server.properties is there: Generate stops and downloads nothing.
            File.Delete(Path.Combine(folder, "craftbukkit.jar"))
            boxes.Clear()
            Ui.Run(Sub()
                       CloseMessageBoxes(boxes, Sub() form.Button1.PerformClick())
                       ' No download window is open, so nothing was fetched.
                       Assert.Empty(Application.OpenForms.OfType(Of frmMain)())
                   End Sub)
            Assert.Equal({"Whoops|Found another server.properties! Delete the old one first!"}, boxes)
            Assert.False(File.Exists(Path.Combine(folder, "craftbukkit.jar")))

            ' With the old files gone, a second Generate waits for its download again.
            For Each name In {"server.properties", "whitelist.txt", "run.bat", "op.txt"}
                File.Delete(Path.Combine(folder, name))
            Next
            ' No box is expected, so the click runs without the closer; a box would block the UI
            ' thread until Run's one-minute timeout.
            Ui.Run(Sub() form.Button1.PerformClick())
            Assert.True(File.Exists(Path.Combine(folder, "craftbukkit.jar")))
        End Sub)
    End Sub

    <Fact>
    Public Sub GenerateTakesEmptyNumberFieldsAndAnEmptyManualMemory()
        InNewFolder(Sub(folder)
            Ui.Run(Sub()
                       Dim form = ShownMainWindow()
                       WaitFor(Function() form.Button1.Enabled)
                       ' Empty number fields are written as empty values, and an empty manual
                       ' memory gives 1536 MB, with Xms again half, 768.
                       form.Protection.Text = ""
                       form.Build_Height.Text = ""
                       form.View_Distance.Text = ""
                       form.memmen.Checked = True
                       form.Button1.PerformClick()
                   End Sub)
            Dim properties = File.ReadAllLines(Path.Combine(folder, "server.properties"))
            Assert.Contains("spawn-protection=", properties)
            Assert.Contains("max-build-height=", properties)
            Assert.Contains("view-distance=", properties)
            Assert.Equal("java -server -Xmx1536M -Xms768M -jar craftbukkit.jar", File.ReadAllText(Path.Combine(folder, "run.bat")))
        End Sub)
    End Sub

    <Fact>
    Public Sub FailedDownloadShowsTheErrorAndEndsTheWait()
        ' Reset first, so the assertion below passes only if the failed download sets it.
        menual.Donedownloading = False
        Dim boxes As New List(Of String)
        Dim downloader As frmMain = Nothing
        Ui.Run(Sub()
                   downloader = Global.Bukkit_Configurator_ReBuIlD_.My.MyProject.Forms.frmMain
                   ' The server has no such file and answers 404, which the error box must
                   ' include.
                   downloader.txtURL.Text = "http://www.renvitor.example/bukkitconf/missing.jar"
                   downloader.txtDownloadTo.Text = Path.GetTempPath()
                   CloseMessageBoxes(boxes, Sub()
                                                downloader.Show()
                                                ' Activating the window starts the download without
                                                ' the main window, and WaitFor pumps messages so the
                                                ' closer's timer can tick and collect the box.
                                                downloader.Activate()
                                                WaitFor(Function() boxes.Count > 0)
                                            End Sub)
               End Sub)
        ' The box's caption is empty, so its recorded form begins with the bar.
        Assert.StartsWith("|An error has occured during download: ", boxes.Single())
        Assert.Contains("404", boxes.Single())
        Assert.True(menual.Donedownloading)
        Assert.False(downloader.Visible)
    End Sub

    <Fact>
    Public Sub FileSizesAreShortAndReadable()
        Assert.Equal("512 bytes", WebFileDownloader.FormatFileSize(512))
        ' The expected texts use the same 0.00 format under the current culture, so the decimal
        ' separator matches: 1536 / 1024 = 1.5 gives 1.50 KB.
        Assert.Equal((1.5).ToString("0.00") & " KB", WebFileDownloader.FormatFileSize(1536))
        Assert.Equal((3).ToString("0.00") & " MB", WebFileDownloader.FormatFileSize(3 * 1024 * 1024))
    End Sub

    <Fact>
    Public Sub InformationShowsTheServersFiles()
        Dim boxes As New List(Of String)
        Ui.Run(Sub()
                   Dim form = ShownMainWindow()
                   WaitFor(Function() form.Information.Enabled)
                   CloseMessageBoxes(boxes, Sub() form.Information.PerformClick())
               End Sub)
        ' One box, captioned Variable information, joining the download location, the jar name,
        ' the tested version, the topic location and the developer message from the served files.
        Dim box = Assert.Single(boxes)
        Assert.StartsWith("Variable information|Downloading file location: http://www.renvitor.example/bukkitconf/craftbukkit.jar", box)
        Assert.Contains("run.bat uses: craftbukkit.jar", box)
        Assert.Contains("Last tested minecraft version: 1.4.7", box)
        Assert.Contains("Topic Location: http://www.minecraftforum.example/topic/", box)
        Assert.Contains("Sample developer message", box)
    End Sub

    <Fact>
    Public Sub TopicLinkRefusesJavascriptAndNonHttpLinks()
        ' ServedFolder is shared by every test, so the sample topic.location is saved and written
        ' back in Finally.
        Dim topicFile = Path.Combine(ServedFolder, "bukkitconf", "topic.location")
        Dim sample = File.ReadAllText(topicFile)
        Try
            Dim boxes As New List(Of String)
            Ui.Run(Sub()
                       Dim form = ShownMainWindow()
                       WaitFor(Function() form.TopicLink.Enabled)
                       ' Raises LinkClicked on the first link through the protected OnLinkClicked,
                       ' as a real click would.
                       Dim click = Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                       Invoke(form.TopicLink, {New LinkLabelLinkClickedEventArgs(form.TopicLink.Links(0))})
                       ' The file is rewritten between clicks, so each click reads the topic
                       ' location afresh; javascript anywhere, even behind http, is refused, and
                       ' so is a scheme other than http.
                       File.WriteAllText(topicFile, "http://www.minecraftforum.example/topic/1?javascript:alert(1)")
                       CloseMessageBoxes(boxes, click)
                       File.WriteAllText(topicFile, "ftp://www.minecraftforum.example/topic/1")
                       CloseMessageBoxes(boxes, click)
                   End Sub)
            ' The boxes come in click order, with a different caption for each refusal.
            Assert.Equal({"Serious securty issue!|Got javascript link! Virus? Not opened for your own safty!",
                          "Securty issue|Got wrong topic location! Not opened for your own safty!"}, boxes)
        Finally
            File.WriteAllText(topicFile, sample)
        End Try
    End Sub

End Class
