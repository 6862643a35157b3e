Partial Class frmSSNReplace
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents btnReplace As System.Windows.Forms.Button
    Friend WithEvents txtSSNRename As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtSSN = New System.Windows.Forms.TextBox()
        Me.txtSSNRename = New System.Windows.Forms.TextBox()
        Me.btnReplace = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSSN = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtSSN
        '
        Me.txtSSN.Location = New System.Drawing.Point(120, 40)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.Size = New System.Drawing.Size(104, 20)
        Me.txtSSN.TabIndex = 0
        Me.txtSSN.Text = ""
        '
        'txtSSNRename
        '
        Me.txtSSNRename.Location = New System.Drawing.Point(120, 72)
        Me.txtSSNRename.Name = "txtSSNRename"
        Me.txtSSNRename.Size = New System.Drawing.Size(104, 20)
        Me.txtSSNRename.TabIndex = 1
        Me.txtSSNRename.Text = ""
        '
        'btnReplace
        '
        Me.btnReplace.Location = New System.Drawing.Point(128, 112)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Size = New System.Drawing.Size(80, 32)
        Me.btnReplace.TabIndex = 2
        Me.btnReplace.Text = "Replace SSN"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(56, 112)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'lblSSN
        '
        Me.lblSSN.Location = New System.Drawing.Point(24, 40)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(88, 16)
        Me.lblSSN.TabIndex = 4
        Me.lblSSN.Text = "SSN:"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Enter New SSN:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSSNReplace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(256, 182)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.lblSSN, Me.btnCancel, Me.btnReplace, Me.txtSSNRename, Me.txtSSN})
        Me.Name = "frmSSNReplace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmSSNReplace"
        Me.ResumeLayout(False)

    End Sub

End Class
