Partial Class frmAbout

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblProgram As System.Windows.Forms.Label
    Friend WithEvents lblDBVersion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblProgram = New System.Windows.Forms.Label
        Me.lblDBVersion = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblProgram
        '
        Me.lblProgram.Location = New System.Drawing.Point(16, 76)
        Me.lblProgram.Name = "lblProgram"
        Me.lblProgram.Size = New System.Drawing.Size(384, 16)
        Me.lblProgram.TabIndex = 1
        Me.lblProgram.Text = ""
        '
        'lblDBVersion
        '
        Me.lblDBVersion.Location = New System.Drawing.Point(16, 100)
        Me.lblDBVersion.Name = "lblDBVersion"
        Me.lblDBVersion.Size = New System.Drawing.Size(384, 16)
        Me.lblDBVersion.TabIndex = 2
        Me.lblDBVersion.Text = ""
        '
        'lblCopyright
        '
        Me.lblCopyright.Location = New System.Drawing.Point(16, 124)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(384, 88)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Text = ""
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(320, 220)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 24)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "&OK"
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 256)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.lblProgram, Me.lblDBVersion, Me.lblCopyright, Me.btnOk})
        Me.Name = "frmAbout"
        Me.Text = "About DorneVia"
        Me.ResumeLayout(False)

    End Sub

End Class
