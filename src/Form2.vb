''' <summary>
''' Video downloader. Fetches the address as it is to the chosen destination with WebClient's
''' asynchronous download; its events come back on the UI thread.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to this one client. The same instance
    ''' serves every download from this form, which is why Button2 is disabled while one runs.
    ''' </summary>
    Dim WithEvents client As New System.Net.WebClient()

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveFileDialog1.ShowDialog()
        strFiledestination.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        'Starts the download

        If strVideoaddress.Text = "" Then
            MsgBox("Please enter a video address!", MsgBoxStyle.OkOnly, "Error")
        ElseIf strFiledestination.Text = "" Then
            MsgBox("Please choose a destination!", MsgBoxStyle.OkOnly, "Error")
        Else
            Try
                ' New Uri throws UriFormatException for a malformed address before anything
                ' starts. The button is disabled only after DownloadFileAsync has accepted the
                ' request, so a bad address leaves it clickable.
                client.DownloadFileAsync(New Uri(strVideoaddress.Text), strFiledestination.Text)
                Button2.Enabled = False
            Catch ex As UriFormatException
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub client_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        ' ProgressPercentage comes from bytes received over the total size. For example, 50000 of
        ' 200000 bytes shows as 25.
        ProgressBar1.Value = e.ProgressPercentage
        strProgress.Text = "Progress: " & e.ProgressPercentage & "%"
    End Sub

    Private Sub client_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles client.DownloadFileCompleted

        ' Re-enabled on both success and failure, so another download can be started either way.
        Button2.Enabled = True

        If e.Error Is Nothing Then
            ' Set explicitly so the bar and label end at 100, whatever the last progress event
            ' reported.
            ProgressBar1.Value = 100
            strProgress.Text = "Progress: 100%"
            MsgBox("File successfully downloaded!")
        Else
            ' e.Error holds the failure, for example a WebException whose message names the HTTP
            ' status.
            MsgBox(e.Error.Message)
        End If

    End Sub

End Class
