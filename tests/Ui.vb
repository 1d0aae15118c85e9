''' <summary>
''' The program's forms are made, shown and clicked on one thread, as the program does: the default
''' instances (My.Forms) belong to the thread that makes them. The tests that use them share one
''' collection, so they never run side by side.
''' </summary>
<CollectionDefinition("UI", DisableParallelization:=True)>
Public Class UiCollection
End Class

''' <summary>Each test starts with the stand-in and ends with every form closed and the lists empty.</summary>
Public MustInherit Class UiTests
    Implements IDisposable

    Public Sub New()
        UseStandIn()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(AddressOf CloseAll)
        menual.Whitelist_list = ""
        menual.Operator_list = ""
    End Sub
End Class

Friend Module Ui

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()
    Private server As UpdateServer.UpdateServer
    Private stuck As Boolean

    ''' <summary>A copy of the stand-in's sample files that a test may change.</summary>
    Friend ServedFolder As String

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each action In work.GetConsumingEnumerable()
                                    action()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs the action on the UI thread and waits for it, a minute at most.</summary>
    Sub Run(ByVal action As Action)
        If stuck Then Throw New TimeoutException("the UI thread is stuck")
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromSeconds(60)) Then
            stuck = True
            Throw New TimeoutException("the UI thread is stuck")
        End If
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Pumps messages until the condition holds; fails after 20 seconds.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > until Then Throw New TimeoutException("condition not met in 20 seconds")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Starts the update-server stand-in on 127.0.0.1 over a copy of its sample files, and points the
    ''' program's requests at it as the start command's http_proxy does.
    ''' </summary>
    Sub UseStandIn()
        If server Is Nothing Then
            ServedFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(Path.Combine(ServedFolder, "bukkitconf"))
            For Each file In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "files", "bukkitconf"))
                System.IO.File.Copy(file, Path.Combine(ServedFolder, "bukkitconf", Path.GetFileName(file)))
            Next
            server = New UpdateServer.UpdateServer(ServedFolder, 0)
        End If
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & server.Port)
    End Sub

    ''' <summary>Runs the test in a new, empty current folder, which it is given.</summary>
    Sub InNewFolder(ByVal test As Action(Of String))
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(folder)
        Try
            test(folder)
        Finally
            Directory.SetCurrentDirectory(before)
        End Try
    End Sub

    ''' <summary>The main window, fresh, shown, with its update check done.</summary>
    Function ShownMainWindow() As menual
        Dim form As menual = Global.Bukkit_Configurator_ReBuIlD_.My.MyProject.Forms.menual
        form.Show()
        WaitFor(Function() Not {"Status:", "%Status%"}.Contains(form.Status_Text.Text) AndAlso Not form.Status_Text.Text.Contains("Checking"))
        Return form
    End Function

    ''' <summary>Closes every form, so the next test gets fresh default instances.</summary>
    Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action while a timer closes each message box it shows, adding the boxes to shown as
    ''' "caption|text".
    ''' </summary>
    Sub CloseMessageBoxes(ByVal shown As List(Of String), ByVal action As Action)
        Using closer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                            Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                            shown.Add(box.Text & "|" & CStr(text))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
    End Sub

    ''' <summary>True when the box's KeyPress handlers refuse the character.</summary>
    Function Refuses(ByVal box As Control, ByVal key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

End Module
