''' <summary>Help > Check for updates reads the version file the update server serves.</summary>
Public Class UpdateTests

    <Fact>
    Public Sub CheckForUpdateReadsTheServedProgramVersion()
        ' The pad.xml from StubsFolder must yield the version text 0.7.
        Using server As HttpListener = Serve(File.ReadAllBytes(Path.Combine(StubsFolder, "pad.xml")))
            Assert.Equal("0.7", ObmeRo.Form1.check_for_update(New Uri(Address(server, "pad.xml"))))
        End Using
        ' A document with the root element but no version entry must give an empty string rather
        ' than an exception.
        Using server As HttpListener = Serve(Text.Encoding.UTF8.GetBytes("<XML_DIZ_INFO></XML_DIZ_INFO>"))
            Assert.Equal("", ObmeRo.Form1.check_for_update(New Uri(Address(server, "pad.xml"))))
        End Using
    End Sub

    <Fact>
    Public Sub CheckForUpdatesShowsWhyTheServerCouldNotBeReached()
        Dim main As ObmeRo.Form1 = StartMain()
        ' The example host does not resolve, so check_for_update throws a WebException. Its
        ' message is captured first, and the menu must show exactly that text.
        Dim address As New Uri("http://www.videotools.example/pad.xml")
        Dim failure As String = Assert.Throws(Of WebException)(Function() ObmeRo.Form1.check_for_update(address)).Message
        Assert.Equal({failure}, Messages(Sub() ClickMenu(main, "Help", "Check for updates")))
        ' Closes the form started here; count 0 means nothing is waited for.
        Messages(AddressOf CloseAll, count:=0)
    End Sub

End Class
