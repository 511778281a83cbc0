''' <summary>
''' An about-style window whose two controls open web pages and whose title label shows the version
''' taken from Form1 when it loads.
''' </summary>
Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Process.Start on a URL string relies on the shell to open it in the default browser.
        Process.Start("http://www.frontend-tools.example/index.php?s=helpme")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.frontend-tools.example")
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 here is the default form instance, so the title shows the version that instance
        ' holds at load time.
        Me.strTitle.Text = "ObmeRo SA Edition (v. " & Form1.strVersion & ")"
    End Sub
End Class
