''' <summary>Help > Check for updates reads the version file the update server serves.</summary>
Public Class UpdateTests

    <Fact>
    Public Sub CheckForUpdateReadsTheServedProgramVersion()
        Using server As HttpListener = Serve(File.ReadAllBytes(Path.Combine(StubsFolder, "pad.xml")))
            Assert.Equal("0.7", ObmeRo.Form1.check_for_update(New Uri(Address(server, "pad.xml"))))
        End Using
        Using server As HttpListener = Serve(Text.Encoding.UTF8.GetBytes("<XML_DIZ_INFO></XML_DIZ_INFO>"))
            Assert.Equal("", ObmeRo.Form1.check_for_update(New Uri(Address(server, "pad.xml"))))
        End Using
    End Sub

End Class
