Partial Class frmSetupWageItem
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents BntCompany As System.Windows.Forms.Button
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents btnEdit5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnEdit4 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnEdit3 As System.Windows.Forms.Button
    Friend WithEvents btnEdit2 As System.Windows.Forms.Button
    Friend WithEvents btnEdit1 As System.Windows.Forms.Button
    Friend WithEvents txtDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblDescriptions As System.Windows.Forms.Label
    Friend WithEvents btnDesc5 As System.Windows.Forms.Button
    Friend WithEvents btnDesc4 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDesc3 As System.Windows.Forms.Button
    Friend WithEvents btnDesc2 As System.Windows.Forms.Button
    Friend WithEvents btnDesc1 As System.Windows.Forms.Button
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetupWageItem))
        Me.BntCompany = New System.Windows.Forms.Button
        Me.LblNote = New System.Windows.Forms.Label
        Me.btnEdit5 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEdit4 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnEdit3 = New System.Windows.Forms.Button
        Me.btnEdit2 = New System.Windows.Forms.Button
        Me.btnEdit1 = New System.Windows.Forms.Button
        Me.txtDesc5 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDesc4 = New System.Windows.Forms.TextBox
        Me.txtDesc3 = New System.Windows.Forms.TextBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtDesc2 = New System.Windows.Forms.TextBox
        Me.txtDesc1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblDescriptions = New System.Windows.Forms.Label
        Me.btnDesc5 = New System.Windows.Forms.Button
        Me.btnDesc4 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnDesc3 = New System.Windows.Forms.Button
        Me.btnDesc2 = New System.Windows.Forms.Button
        Me.btnDesc1 = New System.Windows.Forms.Button
        Me.lstDesc = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'BntCompany
        '
        Me.BntCompany.BackColor = System.Drawing.SystemColors.Control
        Me.BntCompany.Cursor = System.Windows.Forms.Cursors.Default
        Me.BntCompany.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BntCompany.Location = New System.Drawing.Point(328, 664)
        Me.BntCompany.Name = "BntCompany"
        Me.BntCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BntCompany.Size = New System.Drawing.Size(88, 24)
        Me.BntCompany.TabIndex = 105
        Me.BntCompany.Text = "&Close"
        '
        'LblNote
        '
        Me.LblNote.BackColor = System.Drawing.SystemColors.Control
        Me.LblNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblNote.Location = New System.Drawing.Point(24, 480)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(696, 160)
        Me.LblNote.TabIndex = 104
        Me.LblNote.Text = "NOTE"
        '
        'btnEdit5
        '
        Me.btnEdit5.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEdit5.Location = New System.Drawing.Point(280, 344)
        Me.btnEdit5.Name = "btnEdit5"
        Me.btnEdit5.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit5.TabIndex = 102
        Me.btnEdit5.Text = "Edit"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(72, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 12)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "#1"
        '
        'btnEdit4
        '
        Me.btnEdit4.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEdit4.Location = New System.Drawing.Point(280, 320)
        Me.btnEdit4.Name = "btnEdit4"
        Me.btnEdit4.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit4.TabIndex = 97
        Me.btnEdit4.Text = "Edit"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(136, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 32)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Custom Wage Descriptions"
        '
        'btnEdit3
        '
        Me.btnEdit3.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEdit3.Location = New System.Drawing.Point(280, 296)
        Me.btnEdit3.Name = "btnEdit3"
        Me.btnEdit3.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit3.TabIndex = 92
        Me.btnEdit3.Text = "Edit"
        '
        'btnEdit2
        '
        Me.btnEdit2.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEdit2.Location = New System.Drawing.Point(280, 272)
        Me.btnEdit2.Name = "btnEdit2"
        Me.btnEdit2.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit2.TabIndex = 89
        Me.btnEdit2.Text = "Edit"
        '
        'btnEdit1
        '
        Me.btnEdit1.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEdit1.Location = New System.Drawing.Point(280, 248)
        Me.btnEdit1.Name = "btnEdit1"
        Me.btnEdit1.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit1.TabIndex = 87
        Me.btnEdit1.Text = "Edit"
        '
        'txtDesc5
        '
        Me.txtDesc5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc5.Location = New System.Drawing.Point(136, 344)
        Me.txtDesc5.Name = "txtDesc5"
        Me.txtDesc5.Size = New System.Drawing.Size(144, 20)
        Me.txtDesc5.TabIndex = 84
        Me.txtDesc5.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(72, 296)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "#3"
        '
        'txtDesc4
        '
        Me.txtDesc4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc4.Location = New System.Drawing.Point(136, 320)
        Me.txtDesc4.Name = "txtDesc4"
        Me.txtDesc4.Size = New System.Drawing.Size(144, 20)
        Me.txtDesc4.TabIndex = 82
        Me.txtDesc4.Text = ""
        '
        'txtDesc3
        '
        Me.txtDesc3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc3.Location = New System.Drawing.Point(136, 296)
        Me.txtDesc3.Name = "txtDesc3"
        Me.txtDesc3.Size = New System.Drawing.Size(144, 20)
        Me.txtDesc3.TabIndex = 80
        Me.txtDesc3.Text = ""
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitle.Location = New System.Drawing.Point(176, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(344, 48)
        Me.lblTitle.TabIndex = 79
        Me.lblTitle.Text = "Supplemental Wage Item Management"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDesc2
        '
        Me.txtDesc2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc2.Location = New System.Drawing.Point(136, 272)
        Me.txtDesc2.Name = "txtDesc2"
        Me.txtDesc2.Size = New System.Drawing.Size(144, 20)
        Me.txtDesc2.TabIndex = 78
        Me.txtDesc2.Text = ""
        '
        'txtDesc1
        '
        Me.txtDesc1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc1.Location = New System.Drawing.Point(136, 248)
        Me.txtDesc1.Name = "txtDesc1"
        Me.txtDesc1.Size = New System.Drawing.Size(144, 20)
        Me.txtDesc1.TabIndex = 76
        Me.txtDesc1.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(72, 344)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 12)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "#5"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(72, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 12)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "#2"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(376, 400)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(40, 24)
        Me.btnCancel.TabIndex = 106
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(328, 400)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(40, 24)
        Me.btnSave.TabIndex = 107
        Me.btnSave.Text = "Save"
        '
        'lblDescriptions
        '
        Me.lblDescriptions.BackColor = System.Drawing.SystemColors.Control
        Me.lblDescriptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescriptions.Location = New System.Drawing.Point(144, 88)
        Me.lblDescriptions.Name = "lblDescriptions"
        Me.lblDescriptions.Size = New System.Drawing.Size(336, 80)
        Me.lblDescriptions.TabIndex = 108
        Me.lblDescriptions.Text = "Add 5 additional wage items below. These items will be added to the list of availa" & _
            "ble wage items on the Miscellaneous screen under the Wages tab when recording pay" & _
            "roll."
        Me.lblDescriptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDesc5
        '
        Me.btnDesc5.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDesc5.Location = New System.Drawing.Point(552, 392)
        Me.btnDesc5.Name = "btnDesc5"
        Me.btnDesc5.Size = New System.Drawing.Size(93, 40)
        Me.btnDesc5.TabIndex = 448
        Me.btnDesc5.Text = "Insert Recommended Selection  Number 5"
        '
        'btnDesc4
        '
        Me.btnDesc4.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDesc4.Location = New System.Drawing.Point(552, 360)
        Me.btnDesc4.Name = "btnDesc4"
        Me.btnDesc4.Size = New System.Drawing.Size(93, 29)
        Me.btnDesc4.TabIndex = 447
        Me.btnDesc4.Text = "Insert Recommended Selection   Number 4"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(336, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 32)
        Me.Label5.TabIndex = 446
        Me.Label5.Text = "Recommended Wage Descriptions"
        '
        'btnDesc3
        '
        Me.btnDesc3.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDesc3.Location = New System.Drawing.Point(552, 328)
        Me.btnDesc3.Name = "btnDesc3"
        Me.btnDesc3.Size = New System.Drawing.Size(93, 29)
        Me.btnDesc3.TabIndex = 445
        Me.btnDesc3.Text = "Insert Recommended Selection   Number 3"
        '
        'btnDesc2
        '
        Me.btnDesc2.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDesc2.Location = New System.Drawing.Point(552, 296)
        Me.btnDesc2.Name = "btnDesc2"
        Me.btnDesc2.Size = New System.Drawing.Size(93, 29)
        Me.btnDesc2.TabIndex = 444
        Me.btnDesc2.Text = "Insert Recommended Selection   Number 2"
        '
        'btnDesc1
        '
        Me.btnDesc1.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDesc1.Location = New System.Drawing.Point(552, 264)
        Me.btnDesc1.Name = "btnDesc1"
        Me.btnDesc1.Size = New System.Drawing.Size(93, 29)
        Me.btnDesc1.TabIndex = 443
        Me.btnDesc1.Text = "Insert Recommended Selection  Number 1"
        '
        'lstDesc
        '
        Me.lstDesc.Location = New System.Drawing.Point(336, 264)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(208, 121)
        Me.lstDesc.TabIndex = 442
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(16, 480)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(688, 1)
        Me.Label8.TabIndex = 451
        Me.Label8.Text = "Label8"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 672)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(688, 1)
        Me.Label7.TabIndex = 450
        Me.Label7.Text = "Label7"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 452
        Me.PictureBox1.TabStop = False
        '
        'frmSetupWageItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 702)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnDesc5)
        Me.Controls.Add(Me.btnDesc4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnDesc3)
        Me.Controls.Add(Me.btnDesc2)
        Me.Controls.Add(Me.btnDesc1)
        Me.Controls.Add(Me.lstDesc)
        Me.Controls.Add(Me.lblDescriptions)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnEdit4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnEdit3)
        Me.Controls.Add(Me.btnEdit2)
        Me.Controls.Add(Me.btnEdit1)
        Me.Controls.Add(Me.txtDesc5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDesc4)
        Me.Controls.Add(Me.txtDesc3)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtDesc2)
        Me.Controls.Add(Me.txtDesc1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblNote)
        Me.Controls.Add(Me.BntCompany)
        Me.Name = "frmSetupWageItem"
        Me.Text = "Supplemental Wage Setup"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
