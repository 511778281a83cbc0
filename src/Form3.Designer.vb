<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.strAbout = New System.Windows.Forms.Label
        Me.strTitle = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.strDonate = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.strAbout2 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'strAbout
        '
        Me.strAbout.AutoSize = True
        Me.strAbout.ForeColor = System.Drawing.Color.White
        Me.strAbout.Location = New System.Drawing.Point(12, 54)
        Me.strAbout.Name = "strAbout"
        Me.strAbout.Size = New System.Drawing.Size(309, 14)
        Me.strAbout.TabIndex = 0
        Me.strAbout.Text = "This frontend application has been created by John Doe. "
        '
        'strTitle
        '
        Me.strTitle.AutoSize = True
        Me.strTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.strTitle.ForeColor = System.Drawing.Color.White
        Me.strTitle.Location = New System.Drawing.Point(11, 9)
        Me.strTitle.Name = "strTitle"
        Me.strTitle.Size = New System.Drawing.Size(0, 19)
        Me.strTitle.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Creator:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Help me:"
        '
        'strDonate
        '
        Me.strDonate.AutoSize = True
        Me.strDonate.ForeColor = System.Drawing.Color.White
        Me.strDonate.Location = New System.Drawing.Point(12, 137)
        Me.strDonate.Name = "strDonate"
        Me.strDonate.Size = New System.Drawing.Size(406, 14)
        Me.strDonate.TabIndex = 4
        Me.strDonate.Text = "If you like this application and my services so please help me with a small donat" & _
            "ion."
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(13, 157)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(220, 22)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Click here to learn more about donations"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'strAbout2
        '
        Me.strAbout2.AutoSize = True
        Me.strAbout2.ForeColor = System.Drawing.Color.White
        Me.strAbout2.Location = New System.Drawing.Point(12, 68)
        Me.strAbout2.Name = "strAbout2"
        Me.strAbout2.Size = New System.Drawing.Size(278, 14)
        Me.strAbout2.TabIndex = 6
        Me.strAbout2.Text = "To get more information about me and this product go to "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 82)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(161, 14)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.frontend-tools.example"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(358, 14)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "The converter in the background belongs to the great ffmpeg.org project."
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer), CType(CType(31, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(428, 193)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.strAbout2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.strDonate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.strTitle)
        Me.Controls.Add(Me.strAbout)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(436, 225)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(436, 225)
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents strAbout As System.Windows.Forms.Label
    Friend WithEvents strTitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents strDonate As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents strAbout2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
