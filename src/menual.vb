Imports System.Threading
Public Class menual
    ''' <summary>
    ''' Shared text that Button1_Click writes unchanged into whitelist.txt when the whitelist is
    ''' enabled. This class only reads it, so other code must fill it before generation.
    ''' </summary>
    Public Shared Whitelist_list As String = ""
    ''' <summary>
    ''' Shared text that Button1_Click writes unchanged into op.txt. As with Whitelist_list, this
    ''' class never assigns it.
    ''' </summary>
    Public Shared Operator_list As String = ""
    ''' <summary>
    ''' Button1_Click sets this False and then waits until it becomes True. Nothing in this class
    ''' sets it True, so the wait only ends when code outside this class does.
    ''' </summary>
    Public Shared Donedownloading As Boolean = False
    ''' <summary>
    ''' Display version, shown in the window title, in the header comment of server.properties and
    ''' in the update status message.
    ''' </summary>
    Dim VersionNameOld As String = "2.0.3.1"
    ''' <summary>
    ''' Numeric version compared against the first line of the remote version file. An update notice
    ''' appears only when the remote value is greater.
    ''' </summary>
    Dim VersionOld As Integer = 5
    ''' <summary>
    ''' Guard against running Button1_Click twice at once. The download wait pumps messages, so the
    ''' button can be clicked again mid-run. Each normal exit path of the handler resets it to
    ''' False.
    ''' </summary>
    Dim alreadyworking As Boolean = False
    ''' <summary>
    ''' Worker thread created with the form and started once by Timer1_Tick. A Thread object cannot
    ''' be started a second time.
    ''' </summary>
    Dim updatecheck As Thread = New Thread(AddressOf updateandstuff)
    ''' <summary>
    ''' Status message written by the update thread, which does not touch controls.
    ''' StatusRefresh_Tick copies it into the label on the UI thread.
    ''' </summary>
    Dim statustext As String = "%Status%"
    ''' <summary>
    ''' Set True only when the update check finishes without error. StatusRefresh_Tick then enables
    ''' Button1, Information and TopicLink; this class never enables them otherwise.
    ''' </summary>
    Dim updatechkdone As Boolean = False
    Private Sub memmen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memmen.CheckedChanged
        ' Checked means memory is typed in MB. The slider is then disabled and only mirrors the
        ' typed amount.
        If memmen.CheckState = CheckState.Checked Then
            memamount.Enabled = True
            mem.Enabled = False
            Memory_Bar_Generate()
        ElseIf memmen.CheckState = CheckState.Unchecked Then
            memamount.Enabled = False
            mem.Enabled = True
            ' Unchecking returns the slider to step 2, which Button1_Click maps to 1536 MB.
            mem.Value = 2
        End If
    End Sub

    ''' <summary>
    ''' Lets only digit keys and control keys such as Backspace through. Setting Handled to True
    ''' swallows every other key.
    ''' </summary>
    Private Sub memamount_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles memamount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub memamount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles memamount.TextChanged
        ' Keeps the disabled slider in step with the typed amount as it changes.
        Memory_Bar_Generate()
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    ''' <summary>
    ''' Maps a typed MB amount to one of the nine slider steps, with bands 500 MB wide and bounds at
    ''' 750, 1250 and so on up to 4250. For example, 1300 is above 1250 and at most 1750, so it
    ''' gives step 2. Empty text also gives step 2, and anything above 4250 gives step 8. The
    ''' function returns no value and is used only for this side effect.
    ''' </summary>
    Private Function Memory_Bar_Generate()
        If memamount.Text = "" Then
            mem.Value = 2
        ElseIf CDbl(memamount.Text) <= 750 Then
            mem.Value = 0
        ElseIf CDbl(memamount.Text) <= 1250 Then
            mem.Value = 1
        ElseIf CDbl(memamount.Text) <= 1750 Then
            mem.Value = 2
        ElseIf CDbl(memamount.Text) <= 2250 Then
            mem.Value = 3
        ElseIf CDbl(memamount.Text) <= 2750 Then
            mem.Value = 4
        ElseIf CDbl(memamount.Text) <= 3250 Then
            mem.Value = 5
        ElseIf CDbl(memamount.Text) <= 3750 Then
            mem.Value = 6
        ElseIf CDbl(memamount.Text) <= 4250 Then
            mem.Value = 7
        ElseIf CDbl(memamount.Text) > 4250 Then
            mem.Value = 8
        End If
    End Function

    Private Sub menual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Timer1 delays the start of the update thread until its first tick. StatusRefresh then
        ' polls statustext for the rest of the form's life.
        Timer1.Start()
        Me.Text = "Bukkit configurator " & VersionNameOld
        StatusRefresh.Start()
    End Sub

    Private Sub View_Distance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Distance.TextChanged
        ' Caps the typed view distance at 14, comparing the text as a number; "20" becomes "14".
        ' Setting Text raises this event again, but "14" is not above 14, so it stops there.
        If View_Distance.Text <> "" AndAlso (View_Distance.Text <> "" And View_Distance.Text > 14) Then
            View_Distance.Text = 14
        End If
    End Sub

    Private Sub View_Distance_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles View_Distance.KeyPress
        ' Same digit-only key filter as memamount_Keypress.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Port_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Port.TextChanged

    End Sub

    Private Sub Port_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Port.KeyPress
        ' Same digit-only key filter, applied to the port box.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Players_max_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Players_max.KeyPress
        ' Same digit-only key filter, applied to the player limit.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Build_Height_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Build_Height.KeyPress
        ' Same digit-only key filter, applied to build height.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Protection_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Protection.KeyPress
        ' Same digit-only key filter, applied to spawn protection.
        If Char.IsNumber(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub WhiteListButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhiteListButton.Click
        Whitelist_Settings.Show()
    End Sub

    Private Sub mem_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mem.Scroll

    End Sub

    ''' <summary>
    ''' Runs on the updatecheck thread and reports only through statustext and updatechkdone. It
    ''' reads the first line of the version file. If that line is greater than VersionOld, it also
    ''' fetches the version name and change notice and shows both. Any error in the steps after the
    ''' handler is set jumps to WebActionFailed.
    ''' </summary>
    Sub updateandstuff()
        statustext = "Status: Checking for updates! Can take up to 10 seconds."
        Dim VersionNew As String
        Dim req As System.Net.WebRequest
        req = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/Last.ver")
        ' Set after the request is created, so failures in GetResponse, in reading, or in
        ' converting the reply all land in WebActionFailed.
        On Error GoTo WebActionFailed
        Dim resp As System.Net.WebResponse
        resp = req.GetResponse
        Dim sr As System.IO.StreamReader
        Dim reply As System.IO.Stream = resp.GetResponseStream()
        sr = New System.IO.StreamReader(reply)
        VersionNew = sr.ReadLine.ToString
        sr.Close()
        ' Compares a string with an Integer through late binding, so the text is converted to a
        ' number first. A reply of "6" counts as newer than 5, and non-numeric text raises an
        ' error that goes to WebActionFailed.
        If VersionNew > VersionOld Then
            Dim req2 As System.Net.WebRequest
            req2 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/ver.name")
            On Error GoTo WebActionFailed
            Dim resp2 As System.Net.WebResponse
            resp2 = req2.GetResponse
            Dim sr2 As System.IO.StreamReader
            Dim reply2 As System.IO.Stream = resp2.GetResponseStream()
            sr2 = New System.IO.StreamReader(reply2)
            Dim VersionNewName As String
            VersionNewName = sr2.ReadLine.ToString
            sr2.Close()
            'Change notice check

            Dim req1 As System.Net.WebRequest
            req1 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/Whats.new")
            On Error GoTo WebActionFailed
            Dim resp1 As System.Net.WebResponse
            resp1 = req1.GetResponse
            Dim sr1 As System.IO.StreamReader
            Dim reply1 As System.IO.Stream = resp1.GetResponseStream()
            sr1 = New System.IO.StreamReader(reply1)
            Dim ChangeNotice As String
            ' The change notice is read in full, unlike the other remote files, which use only
            ' their first line.
            ChangeNotice = sr1.ReadToEnd.ToString
            sr1.Close()

            ' Each MsgBox blocks this worker thread until it is closed. The status line stays on
            ' "Checking" until both boxes are dismissed.
            MsgBox("New version avalible! Please update!", MsgBoxStyle.Information, "New version!")
            MsgBox(ChangeNotice)
            statustext = "Status: Please update to [" & VersionNewName & "] You have: [" & VersionNameOld & "]"
        Else
            statustext = "Status: Idle"
        End If
        ' Reached only on the success path, so a failed check leaves the three buttons as they
        ' were.
        updatechkdone = True
        Exit Sub
' Error target. updatechkdone stays False here, and only the status text reports the failure.
WebActionFailed:
        'ignore it on error
        statustext = "Status: WARNING! Can't connect to update server - Internet down?"
    End Sub

    Private Sub Status_Text_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Status_Text.Click

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first makes this tick fire only once. Calling Start again on the same thread
        ' would throw.
        Timer1.Stop()
        updatecheck.Start()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Memory_form.Show()
    End Sub

    ''' <summary>
    ''' Main generation. Resolves the memory amount and writes server.properties, plus whitelist.txt
    ''' if enabled. It then fetches the download address, hands it to frmMain and waits for the
    ''' download. Last, it writes run.bat and op.txt. It refuses to start while a previous run is
    ''' active, and stops early if server.properties already exists.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Runbat As String = "run.bat"
        Dim downloadurl As String
        If alreadyworking = False Then
            alreadyworking = True
            'Main code
            Dim serverproperties As String = "server.properties"
            Dim Memory_real As String
            ' The typed amount is used only when manual mode is on and the box is not empty;
            ' otherwise the slider step is turned into MB.
            If memmen.Checked = False Or memamount.Text = "" Then
                ' Each step adds 512 MB, starting at 512: step 3 gives 2048 and step 8 gives 4608.
                If mem.Value = 0 Then
                    Memory_real = "512"
                ElseIf mem.Value = 1 Then
                    Memory_real = "1024"
                ElseIf mem.Value = 2 Then
                    Memory_real = "1536"
                ElseIf mem.Value = 3 Then
                    Memory_real = "2048"
                ElseIf mem.Value = 4 Then
                    Memory_real = "2560"
                ElseIf mem.Value = 5 Then
                    Memory_real = "3072"
                ElseIf mem.Value = 6 Then
                    Memory_real = "3584"
                ElseIf mem.Value = 7 Then
                    Memory_real = "4096"
                ElseIf mem.Value = 8 Then
                    Memory_real = "4608"
                End If
            Else
                Memory_real = memamount.Text
            End If
            ' An existing server.properties is never overwritten; the Else branch aborts and asks
            ' the user to delete it.
            If Not System.IO.File.Exists(serverproperties) Then
                'Generating the server.properties file
                Status_Text.Text = "Status: Generating server.properties"
                ' Both checks only warn. The high values are still written to the file unchanged.
                If Val(Protection.Text) > 32 Then
                    MsgBox("Spawn protection is higher then 32! We do not recommend this.", MsgBoxStyle.Information, "Protection...")
                End If
                If Val(Build_Height.Text) > 512 Then
                    MsgBox("Build height is higher then 512, We do not recommend this.", MsgBoxStyle.Information, "Above the coulds")
                End If

                Dim file As System.IO.StreamWriter
                ' The relative path resolves against the current working directory, the same
                ' folder later used as the download target.
                file = New System.IO.StreamWriter(serverproperties)
                file.WriteLine("#Minecraft server properties")
                file.WriteLine("#Generated with Bukkit Configurator " & VersionNameOld)
                file.WriteLine("#Made by Solvafen")
                file.WriteLine("generator-settings=")
                Dim Setting_allownether As String
                If Nether.Checked Then
                    Setting_allownether = "True"
                Else
                    Setting_allownether = "False"
                End If
                file.WriteLine("allow-nether=" & Setting_allownether)
                file.WriteLine("level-name=" & World_Name.Text)
                file.WriteLine("enable-query=false")
                Dim Allowflight_setting As String
                If AllowFlight.Checked Then
                    Allowflight_setting = "True"
                Else
                    Allowflight_setting = "False"
                End If
                file.WriteLine("allow-flight=" & Allowflight_setting)
                file.WriteLine("server-port=" & Port.Text)
                Dim level_type As String
                ' Any combo text other than the exact items falls back to DEFAULT.
                If ComboBox1.Text = "Normal" Then
                    level_type = "DEFAULT"
                ElseIf ComboBox1.Text = "Flat" Then
                    level_type = "FLAT"
                Else
                    level_type = "DEFAULT"
                End If
                file.WriteLine("level-type=" & level_type)
                file.WriteLine("enable-rcon=false")
                file.WriteLine("level-seed=" & Seed.Text)
                file.WriteLine("server-ip=")
                file.WriteLine("max-build-height=" & Build_Height.Text)
                Dim NPC_Setting As String
                If Spawn_NPC.Checked Then
                    NPC_Setting = "True"
                Else
                    NPC_Setting = "False"
                End If
                file.WriteLine("spawn-npcs=" & NPC_Setting)
                Dim WhiteListauto As String
                ' The whitelist state is read from the button caption. Any caption other than the
                ' enabled one writes False.
                If WhiteListButton.Text = "Whitelist: Disabled" Then
                    WhiteListauto = "False"
                ElseIf WhiteListButton.Text = "Whitelist: Enabled" Then
                    WhiteListauto = "True"
                Else
                    WhiteListauto = "False"
                End If
                file.WriteLine("white-list=" & WhiteListauto)
                Dim SpawnAnimal As String
                If Spawn_Animals.Checked Then
                    SpawnAnimal = "True"
                Else
                    SpawnAnimal = "False"
                End If
                file.WriteLine("spawn-animals=" & SpawnAnimal)
                file.WriteLine("snooper-enabled=True")
                file.WriteLine("hardcore=False")
                file.WriteLine("texture-pack=")
                Dim OnlineMode As String
                If Premium.Checked Then
                    OnlineMode = "True"
                Else
                    OnlineMode = "False"
                End If
                file.WriteLine("online-mode=" & OnlineMode)
                Dim PvP As String
                If PvP_Setting.Checked Then
                    PvP = "True"
                Else
                    PvP = "False"
                End If
                file.WriteLine("pvp=" & PvP)
                Dim Difficulty_setting As String
                ' Compares against the exact item texts. Any text that matches none of them writes
                ' difficulty 1.
                If ComboBox2.Text = "Easy" Then
                    Difficulty_setting = "1"
                ElseIf ComboBox2.Text = "Peacefull" Then
                    Difficulty_setting = "0"
                ElseIf ComboBox2.Text = "Normal" Then
                    Difficulty_setting = "2"
                ElseIf ComboBox2.Text = "Hard" Then
                    Difficulty_setting = "3"
                Else
                    Difficulty_setting = "1"
                End If
                file.WriteLine("difficulty=" & Difficulty_setting)
                Dim gamemode As String
                ' Unmatched text writes game mode 0, the same as Survival.
                If ComboBox3.Text = "Survival" Then
                    gamemode = "0"
                ElseIf ComboBox3.Text = "Creative" Then
                    gamemode = "1"
                ElseIf ComboBox3.Text = "Adventure" Then
                    gamemode = "2"
                Else
                    gamemode = "0"
                End If
                file.WriteLine("gamemode=" & gamemode)
                file.WriteLine("max-players=" & Players_max.Text)
                Dim spawnmonsters As String
                If Monsters.Checked Then
                    spawnmonsters = "True"
                Else
                    spawnmonsters = "False"
                End If
                file.WriteLine("spawn-monsters=" & spawnmonsters)
                Dim Structure_setting As String
                If Structures.Checked Then
                    Structure_setting = "True"
                Else
                    Structure_setting = "False"
                End If
                file.WriteLine("generate-structures=" & Structure_setting)
                Dim ViewDistanceSetting As String
                ' Val reads leading digits, so "20" becomes 14 with a warning. Empty text gives 0,
                ' which is not above 14, so the empty text is written as is.
                If Val(View_Distance.Text) > 14 Then
                    ViewDistanceSetting = 14
                    MsgBox("View Distance was too high! Set to 14", MsgBoxStyle.Critical, "Its too damn high!")
                Else
                    ViewDistanceSetting = View_Distance.Text
                End If
                file.WriteLine("view-distance=" & ViewDistanceSetting)
                'There is no command blocks setting in Server.properties

                file.WriteLine("motd=" & Motd.Text)
                file.WriteLine("spawn-protection=" & Protection.Text)
                ' Closing flushes the writer. Until then the file may be incomplete on disk.
                file.Close()
                'the whitelist
                If WhiteListauto = "True" Then
                    Status_Text.Text = "Status: Generating Whitelist"
                    ' The handler blocks the UI thread, so Refresh is needed to repaint the status
                    ' label before the file work.
                    Me.Refresh()
                    Dim whitelist As String = "whitelist.txt"
                    ' The first box gives the user a chance to delete the file. The second check
                    ' decides whether to write it or skip it.
                    If System.IO.File.Exists(whitelist) Then
                        MsgBox("whitelist.txt already exists! Remove whitelist.txt and press OK", MsgBoxStyle.Exclamation, "Warning!")
                    End If
                    If Not System.IO.File.Exists(whitelist) Then
                        Dim file2 As System.IO.StreamWriter
                        file2 = New System.IO.StreamWriter(whitelist)
                        file2.Write(Whitelist_list)
                        file2.Close()
                    Else
                        MsgBox("whitelist.txt still exists! Ignoring whitelist settings!", MsgBoxStyle.Critical, "I'm sorry.. But")
                    End If
                End If
                Status_Text.Text = "Status: Generating Run.bat"
                Me.Refresh()
                ' Only a warning at this point. The later check before writing run.bat decides
                ' whether run.bat is generated.
                If System.IO.File.Exists(Runbat) Then
                    MsgBox("run.bat Already exists! Please remove! then press OK", MsgBoxStyle.Exclamation, "Warning!")
                End If

            Else
                ' Abort path. The guard is cleared so the user can try again after deleting the
                ' file.
                MsgBox("Found another server.properties! Delete the old one first!", , "Whoops")
                Status_Text.Text = "Status: Found old server.properties! Please delete"
                alreadyworking = False
                Exit Sub
            End If
            Status_Text.Text = "Status: Getting bukkit download location"
            Me.Refresh()
            Dim req As System.Net.WebRequest
            ' The first line of this remote file is taken as the server download address.
            req = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/bukkit.last")
            Dim resp As System.Net.WebResponse
            resp = req.GetResponse
            Dim sr As System.IO.StreamReader
            Dim reply As System.IO.Stream = resp.GetResponseStream()
            sr = New System.IO.StreamReader(reply)
            downloadurl = sr.ReadLine.ToString
            sr.Close()
            ' frmMain receives the address and the current directory as the download target, then
            ' is shown to run the download.
            frmMain.txtURL.Text = downloadurl
            frmMain.txtDownloadTo.Text = System.IO.Directory.GetCurrentDirectory()
            Status_Text.Text = "Status: Downloading bukkit. Please wait"
            Donedownloading = False
            frmMain.Show()
            frmMain.Activate()
            ' Pumps messages so frmMain and this form stay responsive. The 25 ms sleep keeps the
            ' loop from spinning at full speed.
            Do While Donedownloading = False
                Application.DoEvents()
                System.Threading.Thread.Sleep(25)
            Loop
            ' If run.bat still exists, both run.bat and op.txt generation are skipped and the form
            ' returns to idle.
            If Not System.IO.File.Exists(Runbat) Then
                Dim Writingrun As System.IO.StreamWriter

                Dim Memory_half As String
                ' The text amount is converted to a number, halved and floored to give the
                ' starting heap size. For example, "1536" gives 768 and "1025" gives 512.
                Memory_half = Math.Floor(Memory_real / 2)
                Dim Java_path As String
                ' Probes fixed install paths in order, and the first that exists wins. The path is
                ' wrapped in quotes because it contains spaces. If none exists, the bare command
                ' is used and must be found on the system path.
                If System.IO.File.Exists("D:\Program Files\Java\jre6\bin\java.exe") Then
                    Java_path = Chr(34) & "D:\Program Files\Java\jre6\bin\java.exe" & Chr(34)
                ElseIf System.IO.File.Exists("D:\Program Files\Java\jre7\bin\java.exe") Then
                    Java_path = Chr(34) & "D:\Program Files\Java\jre7\bin\java.exe" & Chr(34)
                ElseIf System.IO.File.Exists("C:\Program Files\Java\jre6\bin\java.exe") Then
                    Java_path = Chr(34) & "C:\Program Files\Java\jre6\bin\java.exe" & Chr(34)
                ElseIf System.IO.File.Exists("C:\Program Files\Java\jre7\bin\java.exe") Then
                    Java_path = Chr(34) & "C:\Program Files\Java\jre7\bin\java.exe" & Chr(34)
                ElseIf System.IO.File.Exists("E:\Program Files\Java\jre6\bin\java.exe") Then
                    Java_path = Chr(34) & "E:\Program Files\Java\jre6\bin\java.exe" & Chr(34)
                ElseIf System.IO.File.Exists("E:\Program Files\Java\jre7\bin\java.exe") Then
                    Java_path = Chr(34) & "E:\Program Files\Java\jre7\bin\java.exe" & Chr(34)
                Else
                    'Putting in run.bat without "
                    Java_path = "java"
                End If
                Dim bukkitline As String
                Dim req6 As System.Net.WebRequest
                ' The jar file name that run.bat launches comes from this remote file's first
                ' line.
                req6 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/file.name")
                Dim resp6 As System.Net.WebResponse
                resp6 = req6.GetResponse
                Dim sr6 As System.IO.StreamReader
                Dim reply6 As System.IO.Stream = resp6.GetResponseStream()
                sr6 = New System.IO.StreamReader(reply6)
                bukkitline = sr6.ReadLine.ToString
                sr6.Close()
                Writingrun = New System.IO.StreamWriter(Runbat)
                ' Writes a single command line. For example, 2048 MB gives -Xmx2048M -Xms1024M
                ' followed by -jar and the remote file name.
                Writingrun.Write(Java_path & " -server -Xmx" & Memory_real & "M " & "-Xms" & Memory_half & "M " & "-jar " & bukkitline)
                Writingrun.Close()
                ' the op list
                Status_Text.Text = "Status: Generating Operator list"
                Dim oplist As String = "op.txt"
                ' An existing op.txt is kept, and Operator_list is then discarded with a notice.
                If Not System.IO.File.Exists(oplist) Then
                    Dim Writingoperators As System.IO.StreamWriter
                    Writingoperators = New System.IO.StreamWriter(oplist)
                    Writingoperators.Write(Operator_list)
                    Writingoperators.Close()
                Else
                    MsgBox("Op.txt already existed! Ignoring operator list", MsgBoxStyle.Exclamation, "Huston, We have an problem")
                End If

                Status_Text.Text = "Status: Idle"
                alreadyworking = False
                Me.Refresh()
            Else
                Status_Text.Text = "Status: Idle"
                alreadyworking = False
                Me.Refresh()
            End If
        Else
            MsgBox("Still generating! Please wait.", , "Whoops")
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Build_Height_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Build_Height.TextChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Op_list.Show()
    End Sub

    Private Sub TopicLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TopicLink.LinkClicked
        Dim req As System.Net.WebRequest
        req = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/topic.location")
        Dim resp As System.Net.WebResponse
        resp = req.GetResponse
        Dim sr As System.IO.StreamReader
        Dim reply As System.IO.Stream = resp.GetResponseStream()
        sr = New System.IO.StreamReader(reply)
        Dim topic As String
        topic = sr.ReadLine.ToString
        sr.Close()
        If topic.Contains("javascript") Then
            MsgBox("Got javascript link! Virus? Not opened for your own safty!", MsgBoxStyle.Critical, "Serious securty issue!")
        ElseIf topic.Contains("http://") Then
            If topic.Contains("minecraftforum") And topic.Contains("topic") Then
                Process.Start(topic)
            ElseIf MsgBox("Got an other topic location then expected. Do you want to continue?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Safty warning") = MsgBoxResult.Yes Then
                Process.Start(topic)
            End If
        Else
            MsgBox("Got wrong topic location! Not opened for your own safty!", MsgBoxStyle.Critical, "Securty issue")
        End If

    End Sub

    ''' <summary>
    ''' Makes five sequential requests, each reading only the first line, with no error handler in
    ''' this method. It then shows all the values in one box, separated by carriage returns.
    ''' </summary>
    Private Sub Information_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Information.Click
        'Information loader
        Dim Developmessage As String
        Dim downloadurl As String
        Dim filename As String
        Dim mcver As String
        Dim req As System.Net.WebRequest
        req = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/dev.msg")
        Dim resp As System.Net.WebResponse
        resp = req.GetResponse
        Dim sr As System.IO.StreamReader
        Dim reply As System.IO.Stream = resp.GetResponseStream()
        sr = New System.IO.StreamReader(reply)
        Developmessage = sr.ReadLine.ToString
        sr.Close()
        Dim req1 As System.Net.WebRequest
        req1 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/bukkit.last")
        Dim resp1 As System.Net.WebResponse
        resp1 = req1.GetResponse
        Dim sr1 As System.IO.StreamReader
        Dim reply1 As System.IO.Stream = resp1.GetResponseStream()
        sr1 = New System.IO.StreamReader(reply1)
        downloadurl = sr1.ReadLine.ToString
        sr1.Close()
        Dim req2 As System.Net.WebRequest
        req2 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/file.name")
        Dim resp2 As System.Net.WebResponse
        resp2 = req2.GetResponse
        Dim sr2 As System.IO.StreamReader
        Dim reply2 As System.IO.Stream = resp2.GetResponseStream()
        sr2 = New System.IO.StreamReader(reply2)
        filename = sr2.ReadLine.ToString
        sr2.Close()
        Dim req3 As System.Net.WebRequest
        req3 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/lastmc.check")
        Dim resp3 As System.Net.WebResponse
        resp3 = req3.GetResponse
        Dim sr3 As System.IO.StreamReader
        Dim reply3 As System.IO.Stream = resp3.GetResponseStream()
        sr3 = New System.IO.StreamReader(reply3)
        mcver = sr3.ReadLine.ToString
        sr3.Close()
        Dim req4 As System.Net.WebRequest
        req4 = System.Net.WebRequest.Create("http://www.renvitor.example/bukkitconf/topic.location")
        Dim resp4 As System.Net.WebResponse
        resp4 = req4.GetResponse
        Dim sr4 As System.IO.StreamReader
        Dim reply4 As System.IO.Stream = resp4.GetResponseStream()
        sr4 = New System.IO.StreamReader(reply4)
        Dim topic As String
        topic = sr4.ReadLine.ToString
        sr4.Close()
        ' Long topic text is replaced outright, not shortened, so the box stays a manageable size.
        If topic.Length > 130 Then
            topic = "Topic longer then 130 characters!"
        End If
        MsgBox("Downloading file location: " & downloadurl & Chr(13) & Chr(13) & "run.bat uses: " & filename & Chr(13) & Chr(13) & "Last tested minecraft version: " & mcver & Chr(13) & Chr(13) & "Topic Location: " & topic & Chr(13) & Chr(13) & "(Personal) message from the developer: " & Chr(13) & Developmessage, MsgBoxStyle.Information, "Variable information")
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for the life of the form. It copies the status text only when it
    ''' differs, to avoid needless repaints. Once the update check has succeeded, it enables the
    ''' three network-dependent controls again on every tick.
    ''' </summary>
    Private Sub StatusRefresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusRefresh.Tick
        If statustext <> Status_Text.Text Then
            Status_Text.Text = statustext
        End If
        If updatechkdone = True Then
            Button1.Enabled = True
            Information.Enabled = True
            TopicLink.Enabled = True
        End If

    End Sub
End Class
