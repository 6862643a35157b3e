Partial Class frmLoginSetup
	Inherits System.Windows.Forms.Form

    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword1 As System.Windows.Forms.Label
    Friend WithEvents txtCancel As System.Windows.Forms.Button
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblPassword2 As System.Windows.Forms.Label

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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLoginSetup))
        Me.txtCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblPassword1 = New System.Windows.Forms.Label
        Me.txtPassword1 = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.lblPassword2 = New System.Windows.Forms.Label
        Me.txtPassword2 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtCancel
        '
        Me.txtCancel.Location = New System.Drawing.Point(176, 120)
        Me.txtCancel.Name = "txtCancel"
        Me.txtCancel.Size = New System.Drawing.Size(80, 24)
        Me.txtCancel.TabIndex = 4
        Me.txtCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(80, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'lblPassword1
        '
        Me.lblPassword1.Location = New System.Drawing.Point(48, 56)
        Me.lblPassword1.Name = "lblPassword1"
        Me.lblPassword1.Size = New System.Drawing.Size(104, 24)
        Me.lblPassword1.TabIndex = 9
        Me.lblPassword1.Text = "New  Password"
        Me.lblPassword1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword1
        '
        Me.txtPassword1.Location = New System.Drawing.Point(160, 56)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(144, 20)
        Me.txtPassword1.TabIndex = 1
        Me.txtPassword1.Text = ""
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(48, 24)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(104, 24)
        Me.lblPassword.TabIndex = 7
        Me.lblPassword.Text = "Current Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(160, 24)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(144, 20)
        Me.txtPassword.TabIndex = 0
        Me.txtPassword.Text = ""
        '
        'lblPassword2
        '
        Me.lblPassword2.Location = New System.Drawing.Point(48, 80)
        Me.lblPassword2.Name = "lblPassword2"
        Me.lblPassword2.Size = New System.Drawing.Size(104, 24)
        Me.lblPassword2.TabIndex = 13
        Me.lblPassword2.Text = "Verify Password"
        Me.lblPassword2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword2
        '
        Me.txtPassword2.Location = New System.Drawing.Point(160, 80)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(144, 20)
        Me.txtPassword2.TabIndex = 2
        Me.txtPassword2.Text = ""
        '
        'frmLoginSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 198)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPassword2, Me.txtPassword2, Me.txtCancel, Me.btnOK, Me.lblPassword1, Me.txtPassword1, Me.lblPassword, Me.txtPassword})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLoginSetup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login Setup"
        Me.ResumeLayout(False)

    End Sub

End Class
