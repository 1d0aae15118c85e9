''' <summary>
''' Downloads a file on the caller's thread and reports its progress through events.
''' </summary>
Public Class WebFileDownloader

    Public Event FileDownloadSizeObtained(ByVal iFileSize As Long)
    Public Event AmountDownloadedChanged(ByVal iNewProgress As Long)
    Public Event FileDownloadComplete()
    Public Event FileDownloadFailed(ByVal ex As Exception)

    ''' <summary>
    ''' Reports the total size once, the running byte count after each chunk, then completion.
    ''' Any failure, of the request, the file or a handler, is reported through FileDownloadFailed.
    ''' </summary>
    Public Sub DownloadFileWithProgress(ByVal URL As String, ByVal Location As String)
        Try
            Using response As System.Net.WebResponse = System.Net.WebRequest.Create(URL).GetResponse()
                RaiseEvent FileDownloadSizeObtained(response.ContentLength)
                Using remote As System.IO.Stream = response.GetResponseStream(), local As New System.IO.FileStream(Location, System.IO.FileMode.Create)
                    Dim buffer(8191) As Byte
                    Dim iRunningByteTotal As Long = 0
                    Dim iByteSize As Integer = remote.Read(buffer, 0, buffer.Length)
                    Do While iByteSize > 0
                        local.Write(buffer, 0, iByteSize)
                        iRunningByteTotal += iByteSize
                        RaiseEvent AmountDownloadedChanged(iRunningByteTotal)
                        iByteSize = remote.Read(buffer, 0, buffer.Length)
                    Loop
                End Using
            End Using
        Catch ex As Exception
            RaiseEvent FileDownloadFailed(ex)
            Exit Sub
        End Try
        RaiseEvent FileDownloadComplete()
    End Sub

    ''' <summary>
    ''' For example, 512 gives "512 bytes" and 1536 gives "1.50 KB".
    ''' </summary>
    Public Shared Function FormatFileSize(ByVal Size As Long) As String
        If Size < 1024 Then Return Size & " bytes"
        If Size < 1024 * 1024 Then Return (Size / 1024).ToString("0.00") & " KB"
        If Size < 1024 * 1024 * 1024 Then Return (Size / (1024 * 1024)).ToString("0.00") & " MB"
        Return (Size / (1024 * 1024 * 1024)).ToString("0.00") & " GB"
    End Function

End Class
