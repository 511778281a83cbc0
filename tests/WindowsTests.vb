''' <summary>The About window and the Video downloader, opened from Form1's menus.</summary>
Public Class WindowsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new Form1, which Dispose closes along with any window the test opened.
    ''' </summary>
    Private ReadOnly main As ObmeRo.Form1 = StartMain()

    Public Sub Dispose() Implements IDisposable.Dispose
        Messages(AddressOf CloseAll, count:=0)
    End Sub

    <Fact>
    Public Sub AboutTitleCarriesTheVersion()
        ClickMenu(main, "Help", "About")
        ' The About window's title is built from main.strVersion.
        Assert.Equal("ObmeRo SA Edition (v. " & main.strVersion & ")", OpenForm("Form3").Controls("strTitle").Text)
    End Sub

    <Fact>
    Public Sub DownloaderSavesWhatTheAddressServes()
        ' A VB array bound is the upper index, so this holds 200001 bytes. Seed 7 makes the
        ' contents repeatable.
        Dim body(200000) As Byte
        Dim random As New Random(7)
        random.NextBytes(body)
        ' GetTempFileName creates an empty file, which the download overwrites.
        Dim destination As String = Path.GetTempFileName()
        Using server As HttpListener = Serve(body)
            ClickMenu(main, "Tools", "Video downloader")
            Dim downloader As Form = OpenForm("Form2")
            downloader.Controls("strVideoaddress").Text = Address(server, "clip.flv")
            downloader.Controls("strFiledestination").Text = destination
            ' Messages returns only after the completion box, so the download has finished before
            ' the progress label and the file are checked.
            Assert.Equal({"File successfully downloaded!"}, Messages(AddressOf CType(downloader.Controls("Button2"), Button).PerformClick))
            Assert.Equal("Progress: 100%", downloader.Controls("strProgress").Text)
        End Using
        ' Checked after the Using block, comparing every byte that was served with what was saved.
        Assert.Equal(body, File.ReadAllBytes(destination))
    End Sub

    <Fact>
    Public Sub DownloaderRefusesEmptyFieldsAndReportsAFailedDownload()
        ClickMenu(main, "Tools", "Video downloader")
        Dim downloader As Form = OpenForm("Form2")
        Dim download As Action = AddressOf CType(downloader.Controls("Button2"), Button).PerformClick
        Assert.Equal({"Please enter a video address!"}, Messages(download))
        ' An empty body with status 404 makes the download fail. The completion handler then shows
        ' the error message, which contains the status code.
        Using server As HttpListener = Serve({}, 404)
            downloader.Controls("strVideoaddress").Text = Address(server, "missing.flv")
            ' The address is now set but the destination is still empty, which reaches the second
            ' check.
            Assert.Equal({"Please choose a destination!"}, Messages(download))
            downloader.Controls("strFiledestination").Text = Path.GetTempFileName()
            Assert.Contains("404", Messages(download).Single())
        End Using
    End Sub

End Class
