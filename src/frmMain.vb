' Downloads a file from the URL in txtURL into the directory in txtDownloadTo, starting by itself
' the first time the form is activated. It reports progress through WebFileDownloader events: the
' size sets the progress bar's maximum, and each amount update moves the bar and label. On
' completion, failure or a missing directory it sets menual.Donedownloading and closes the form.
' The focus handlers show a prompt text in an empty box and clear it when the box is entered.
Option Strict On
Option Explicit On

Imports System.IO

Public Class frmMain

    ''' <summary>
    ''' Cleared on the first activation, so later Activated events, such as after a message box
    ''' closes, do not start a second download.
    ''' </summary>
    Private startagian As Boolean = True

#Region " Vars and Consts"
    Private Const URL_MESSAGE As String = "Enter URL of file here"
    Private Const DIR_MESSAGE As String = "Enter directory to download to here"
    Private WithEvents _Downloader As Bukkit_Configurator_ReBuIlD_.WebFileDownloader
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <STAThread()> _
    Shared Sub Main()
        Application.EnableVisualStyles()
        Application.DoEvents()
        Application.Run(New frmMain)
        Application.Exit()
    End Sub

#Region " Control Event Handlers"
    Private Sub txtURL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.GotFocus
        ' The prompt is removed only if it is still there, so text the user typed is kept.
        If (txtURL.Text = URL_MESSAGE) Then txtURL.Text = String.Empty
    End Sub

    Private Sub txtURL_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.LostFocus
        If (txtURL.Text = String.Empty) Then txtURL.Text = URL_MESSAGE
    End Sub

    Private Sub txtDownloadTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDownloadTo.GotFocus
        If (txtDownloadTo.Text = DIR_MESSAGE) Then txtDownloadTo.Text = String.Empty
    End Sub

    Private Sub txtDownloadTo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDownloadTo.LostFocus
        If (txtDownloadTo.Text = String.Empty) Then txtDownloadTo.Text = DIR_MESSAGE
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves under the fixed name craftbukkit.jar, while startnow takes the file name from the URL.
    ''' </summary>
    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Methods for downloading files
        'First, we need to check if the location the user wants to save to actually exists
        If Not (System.IO.Directory.Exists(txtDownloadTo.Text)) Then

            MessageBox.Show("Something went wrong with saving!", _
                "Error", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            'Intialise the downloader
            _Downloader = New Bukkit_Configurator_ReBuIlD_.WebFileDownloader()
            _Downloader.DownloadFileWithProgress(txtURL.Text, _
                txtDownloadTo.Text.TrimEnd("\"c) + "\craftbukkit.jar")
        Catch ex As System.Exception
            MessageBox.Show("Error: " + ex.Message)
        End Try
    End Sub

    Private Function GetFileNameFromURL(ByVal URL As String) As String
        If (URL.IndexOf("/"c) = -1) Then Return String.Empty
        Return "\" + URL.Substring((URL.LastIndexOf("/"c) + 1))
    End Function
#End Region

#Region " WebFileDownloader event handlers"
    Private Sub _Downloader_FileDownloadSizeObtained(ByVal iFileSize As Long) Handles _Downloader.FileDownloadSizeObtained
        ProgBar.Value = 0
        ' The maximum is set from the size reported before progress events arrive. This keeps the
        ' bar's later values within range. Convert.ToInt32 throws for sizes above Int32.MaxValue.
        ProgBar.Maximum = Convert.ToInt32(iFileSize)
    End Sub


    Private Sub _Downloader_FileDownloadComplete() Handles _Downloader.FileDownloadComplete
        ProgBar.Value = ProgBar.Maximum

        ' This flag is set on success, on failure and on a missing directory, so menual can tell
        ' that the form has finished in every case.
        menual.Donedownloading = True

        Close()
    End Sub

    Private Sub _Downloader_FileDownloadFailed(ByVal ex As System.Exception) Handles _Downloader.FileDownloadFailed
        MessageBox.Show("An error has occured during download: " + ex.Message)
        menual.Donedownloading = True
        Close()
    End Sub

    Private Sub _Downloader_AmountDownloadedChanged(ByVal iNewProgress As Long) Handles _Downloader.AmountDownloadedChanged
        ProgBar.Value = Convert.ToInt32(iNewProgress)
        lblProgress.Text = WebFileDownloader.FormatFileSize(iNewProgress) + " of " + WebFileDownloader.FormatFileSize(ProgBar.Maximum) + " downloaded"
        ' Pending window messages are processed here so the bar and label repaint between progress
        ' updates.
        Application.DoEvents()
    End Sub
#End Region



    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProgress.Text = String.Empty
        Me.Show()
    End Sub

    Private Sub startnow() Handles Me.Activated

        If startagian Then

            ' The flag is cleared before any work so that an activation caused by the error
            ' message box does not repeat the check.
            startagian = False

            'Methods for downloading files
            'First, we need to check if the location the user wants to save to actually exists
            If Not (System.IO.Directory.Exists(txtDownloadTo.Text)) Then

                MessageBox.Show("Something went wrong with saving!", _
                    "Error", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                menual.Donedownloading = True
                Close()
                Exit Sub
            End If

            Try
                'Intialise the downloader
                _Downloader = New Bukkit_Configurator_ReBuIlD_.WebFileDownloader()
                _Downloader.DownloadFileWithProgress(txtURL.Text, _
                    txtDownloadTo.Text.TrimEnd("\"c) + GetFileNameFromURL(txtURL.Text))
            Catch ex As System.Exception
                MessageBox.Show("Error: " + ex.Message)
            End Try
        End If

    End Sub

    Private Sub lblProgress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProgress.Click

    End Sub
End Class
