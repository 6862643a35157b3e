Partial Class frmSetupDeductItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblDescriptions = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDesc1 = New System.Windows.Forms.TextBox
        Me.btnEdit1 = New System.Windows.Forms.Button
        Me.txtLimit1 = New System.Windows.Forms.TextBox
        Me.chkTaxable1 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable1 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome1 = New System.Windows.Forms.CheckBox
        Me.btnDesc1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDesc2 = New System.Windows.Forms.TextBox
        Me.btnEdit2 = New System.Windows.Forms.Button
        Me.txtLimit2 = New System.Windows.Forms.TextBox
        Me.chkTaxable2 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable2 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome2 = New System.Windows.Forms.CheckBox
        Me.btnDesc2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDesc3 = New System.Windows.Forms.TextBox
        Me.btnEdit3 = New System.Windows.Forms.Button
        Me.txtLimit3 = New System.Windows.Forms.TextBox
        Me.chkTaxable3 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable3 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome3 = New System.Windows.Forms.CheckBox
        Me.btnDesc3 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDesc4 = New System.Windows.Forms.TextBox
        Me.btnEdit4 = New System.Windows.Forms.Button
        Me.txtLimit4 = New System.Windows.Forms.TextBox
        Me.chkTaxable4 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable4 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome4 = New System.Windows.Forms.CheckBox
        Me.btnDesc4 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDesc5 = New System.Windows.Forms.TextBox
        Me.btnEdit5 = New System.Windows.Forms.Button
        Me.txtLimit5 = New System.Windows.Forms.TextBox
        Me.chkTaxable5 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable5 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome5 = New System.Windows.Forms.CheckBox
        Me.btnDesc5 = New System.Windows.Forms.Button
        Me.lstDesc = New System.Windows.Forms.ListBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.BntCompany = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 100
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(176, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(392, 48)
        Me.lblTitle.TabIndex = 101
        Me.lblTitle.Text = "Payroll Deduction Item Management"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDescriptions
        '
        Me.lblDescriptions.Location = New System.Drawing.Point(144, 64)
        Me.lblDescriptions.Name = "lblDescriptions"
        Me.lblDescriptions.Size = New System.Drawing.Size(456, 48)
        Me.lblDescriptions.TabIndex = 102
        Me.lblDescriptions.Text = "Add 5 deduction items below. These items will be added to the list of deductions taken when recording payroll."
        Me.lblDescriptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(48, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 28)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "Custom Deduction Descriptions"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(256, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 28)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Annual Limit"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(336, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 28)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Taxable"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(400, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 28)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "FICA Taxable"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(464, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 28)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Percent of Income"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(576, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 28)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Recommended Deduction Descriptions"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "#1"
        '
        'txtDesc1
        '
        Me.txtDesc1.Location = New System.Drawing.Point(48, 152)
        Me.txtDesc1.Name = "txtDesc1"
        Me.txtDesc1.Size = New System.Drawing.Size(160, 20)
        Me.txtDesc1.TabIndex = 0
        Me.txtDesc1.Text = ""
        '
        'btnEdit1
        '
        Me.btnEdit1.Location = New System.Drawing.Point(208, 152)
        Me.btnEdit1.Name = "btnEdit1"
        Me.btnEdit1.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit1.TabIndex = 1
        Me.btnEdit1.Text = "Edit"
        '
        'txtLimit1
        '
        Me.txtLimit1.Location = New System.Drawing.Point(256, 152)
        Me.txtLimit1.Name = "txtLimit1"
        Me.txtLimit1.Size = New System.Drawing.Size(72, 20)
        Me.txtLimit1.TabIndex = 2
        Me.txtLimit1.Text = ""
        '
        'chkTaxable1
        '
        Me.chkTaxable1.Location = New System.Drawing.Point(352, 152)
        Me.chkTaxable1.Name = "chkTaxable1"
        Me.chkTaxable1.Size = New System.Drawing.Size(20, 20)
        Me.chkTaxable1.TabIndex = 3
        '
        'chkSSTaxable1
        '
        Me.chkSSTaxable1.Location = New System.Drawing.Point(416, 152)
        Me.chkSSTaxable1.Name = "chkSSTaxable1"
        Me.chkSSTaxable1.Size = New System.Drawing.Size(20, 20)
        Me.chkSSTaxable1.TabIndex = 4
        '
        'chkPctIncome1
        '
        Me.chkPctIncome1.Location = New System.Drawing.Point(480, 152)
        Me.chkPctIncome1.Name = "chkPctIncome1"
        Me.chkPctIncome1.Size = New System.Drawing.Size(20, 20)
        Me.chkPctIncome1.TabIndex = 5
        '
        'btnDesc1
        '
        Me.btnDesc1.Location = New System.Drawing.Point(528, 152)
        Me.btnDesc1.Name = "btnDesc1"
        Me.btnDesc1.Size = New System.Drawing.Size(40, 21)
        Me.btnDesc1.TabIndex = 6
        Me.btnDesc1.Text = "<<"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 16)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "#2"
        '
        'txtDesc2
        '
        Me.txtDesc2.Location = New System.Drawing.Point(48, 180)
        Me.txtDesc2.Name = "txtDesc2"
        Me.txtDesc2.Size = New System.Drawing.Size(160, 20)
        Me.txtDesc2.TabIndex = 10
        Me.txtDesc2.Text = ""
        '
        'btnEdit2
        '
        Me.btnEdit2.Location = New System.Drawing.Point(208, 180)
        Me.btnEdit2.Name = "btnEdit2"
        Me.btnEdit2.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit2.TabIndex = 11
        Me.btnEdit2.Text = "Edit"
        '
        'txtLimit2
        '
        Me.txtLimit2.Location = New System.Drawing.Point(256, 180)
        Me.txtLimit2.Name = "txtLimit2"
        Me.txtLimit2.Size = New System.Drawing.Size(72, 20)
        Me.txtLimit2.TabIndex = 12
        Me.txtLimit2.Text = ""
        '
        'chkTaxable2
        '
        Me.chkTaxable2.Location = New System.Drawing.Point(352, 180)
        Me.chkTaxable2.Name = "chkTaxable2"
        Me.chkTaxable2.Size = New System.Drawing.Size(20, 20)
        Me.chkTaxable2.TabIndex = 13
        '
        'chkSSTaxable2
        '
        Me.chkSSTaxable2.Location = New System.Drawing.Point(416, 180)
        Me.chkSSTaxable2.Name = "chkSSTaxable2"
        Me.chkSSTaxable2.Size = New System.Drawing.Size(20, 20)
        Me.chkSSTaxable2.TabIndex = 14
        '
        'chkPctIncome2
        '
        Me.chkPctIncome2.Location = New System.Drawing.Point(480, 180)
        Me.chkPctIncome2.Name = "chkPctIncome2"
        Me.chkPctIncome2.Size = New System.Drawing.Size(20, 20)
        Me.chkPctIncome2.TabIndex = 15
        '
        'btnDesc2
        '
        Me.btnDesc2.Location = New System.Drawing.Point(528, 180)
        Me.btnDesc2.Name = "btnDesc2"
        Me.btnDesc2.Size = New System.Drawing.Size(40, 21)
        Me.btnDesc2.TabIndex = 16
        Me.btnDesc2.Text = "<<"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 16)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "#3"
        '
        'txtDesc3
        '
        Me.txtDesc3.Location = New System.Drawing.Point(48, 208)
        Me.txtDesc3.Name = "txtDesc3"
        Me.txtDesc3.Size = New System.Drawing.Size(160, 20)
        Me.txtDesc3.TabIndex = 20
        Me.txtDesc3.Text = ""
        '
        'btnEdit3
        '
        Me.btnEdit3.Location = New System.Drawing.Point(208, 208)
        Me.btnEdit3.Name = "btnEdit3"
        Me.btnEdit3.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit3.TabIndex = 21
        Me.btnEdit3.Text = "Edit"
        '
        'txtLimit3
        '
        Me.txtLimit3.Location = New System.Drawing.Point(256, 208)
        Me.txtLimit3.Name = "txtLimit3"
        Me.txtLimit3.Size = New System.Drawing.Size(72, 20)
        Me.txtLimit3.TabIndex = 22
        Me.txtLimit3.Text = ""
        '
        'chkTaxable3
        '
        Me.chkTaxable3.Location = New System.Drawing.Point(352, 208)
        Me.chkTaxable3.Name = "chkTaxable3"
        Me.chkTaxable3.Size = New System.Drawing.Size(20, 20)
        Me.chkTaxable3.TabIndex = 23
        '
        'chkSSTaxable3
        '
        Me.chkSSTaxable3.Location = New System.Drawing.Point(416, 208)
        Me.chkSSTaxable3.Name = "chkSSTaxable3"
        Me.chkSSTaxable3.Size = New System.Drawing.Size(20, 20)
        Me.chkSSTaxable3.TabIndex = 24
        '
        'chkPctIncome3
        '
        Me.chkPctIncome3.Location = New System.Drawing.Point(480, 208)
        Me.chkPctIncome3.Name = "chkPctIncome3"
        Me.chkPctIncome3.Size = New System.Drawing.Size(20, 20)
        Me.chkPctIncome3.TabIndex = 25
        '
        'btnDesc3
        '
        Me.btnDesc3.Location = New System.Drawing.Point(528, 208)
        Me.btnDesc3.Name = "btnDesc3"
        Me.btnDesc3.Size = New System.Drawing.Size(40, 21)
        Me.btnDesc3.TabIndex = 26
        Me.btnDesc3.Text = "<<"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 16)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "#4"
        '
        'txtDesc4
        '
        Me.txtDesc4.Location = New System.Drawing.Point(48, 236)
        Me.txtDesc4.Name = "txtDesc4"
        Me.txtDesc4.Size = New System.Drawing.Size(160, 20)
        Me.txtDesc4.TabIndex = 30
        Me.txtDesc4.Text = ""
        '
        'btnEdit4
        '
        Me.btnEdit4.Location = New System.Drawing.Point(208, 236)
        Me.btnEdit4.Name = "btnEdit4"
        Me.btnEdit4.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit4.TabIndex = 31
        Me.btnEdit4.Text = "Edit"
        '
        'txtLimit4
        '
        Me.txtLimit4.Location = New System.Drawing.Point(256, 236)
        Me.txtLimit4.Name = "txtLimit4"
        Me.txtLimit4.Size = New System.Drawing.Size(72, 20)
        Me.txtLimit4.TabIndex = 32
        Me.txtLimit4.Text = ""
        '
        'chkTaxable4
        '
        Me.chkTaxable4.Location = New System.Drawing.Point(352, 236)
        Me.chkTaxable4.Name = "chkTaxable4"
        Me.chkTaxable4.Size = New System.Drawing.Size(20, 20)
        Me.chkTaxable4.TabIndex = 33
        '
        'chkSSTaxable4
        '
        Me.chkSSTaxable4.Location = New System.Drawing.Point(416, 236)
        Me.chkSSTaxable4.Name = "chkSSTaxable4"
        Me.chkSSTaxable4.Size = New System.Drawing.Size(20, 20)
        Me.chkSSTaxable4.TabIndex = 34
        '
        'chkPctIncome4
        '
        Me.chkPctIncome4.Location = New System.Drawing.Point(480, 236)
        Me.chkPctIncome4.Name = "chkPctIncome4"
        Me.chkPctIncome4.Size = New System.Drawing.Size(20, 20)
        Me.chkPctIncome4.TabIndex = 35
        '
        'btnDesc4
        '
        Me.btnDesc4.Location = New System.Drawing.Point(528, 236)
        Me.btnDesc4.Name = "btnDesc4"
        Me.btnDesc4.Size = New System.Drawing.Size(40, 21)
        Me.btnDesc4.TabIndex = 36
        Me.btnDesc4.Text = "<<"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 268)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 16)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "#5"
        '
        'txtDesc5
        '
        Me.txtDesc5.Location = New System.Drawing.Point(48, 264)
        Me.txtDesc5.Name = "txtDesc5"
        Me.txtDesc5.Size = New System.Drawing.Size(160, 20)
        Me.txtDesc5.TabIndex = 40
        Me.txtDesc5.Text = ""
        '
        'btnEdit5
        '
        Me.btnEdit5.Location = New System.Drawing.Point(208, 264)
        Me.btnEdit5.Name = "btnEdit5"
        Me.btnEdit5.Size = New System.Drawing.Size(40, 21)
        Me.btnEdit5.TabIndex = 41
        Me.btnEdit5.Text = "Edit"
        '
        'txtLimit5
        '
        Me.txtLimit5.Location = New System.Drawing.Point(256, 264)
        Me.txtLimit5.Name = "txtLimit5"
        Me.txtLimit5.Size = New System.Drawing.Size(72, 20)
        Me.txtLimit5.TabIndex = 42
        Me.txtLimit5.Text = ""
        '
        'chkTaxable5
        '
        Me.chkTaxable5.Location = New System.Drawing.Point(352, 264)
        Me.chkTaxable5.Name = "chkTaxable5"
        Me.chkTaxable5.Size = New System.Drawing.Size(20, 20)
        Me.chkTaxable5.TabIndex = 43
        '
        'chkSSTaxable5
        '
        Me.chkSSTaxable5.Location = New System.Drawing.Point(416, 264)
        Me.chkSSTaxable5.Name = "chkSSTaxable5"
        Me.chkSSTaxable5.Size = New System.Drawing.Size(20, 20)
        Me.chkSSTaxable5.TabIndex = 44
        '
        'chkPctIncome5
        '
        Me.chkPctIncome5.Location = New System.Drawing.Point(480, 264)
        Me.chkPctIncome5.Name = "chkPctIncome5"
        Me.chkPctIncome5.Size = New System.Drawing.Size(20, 20)
        Me.chkPctIncome5.TabIndex = 45
        '
        'btnDesc5
        '
        Me.btnDesc5.Location = New System.Drawing.Point(528, 264)
        Me.btnDesc5.Name = "btnDesc5"
        Me.btnDesc5.Size = New System.Drawing.Size(40, 21)
        Me.btnDesc5.TabIndex = 46
        Me.btnDesc5.Text = "<<"
        '
        'lstDesc
        '
        Me.lstDesc.Location = New System.Drawing.Point(576, 152)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(152, 134)
        Me.lstDesc.TabIndex = 50
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(448, 304)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(56, 24)
        Me.btnSave.TabIndex = 51
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(512, 304)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 24)
        Me.btnCancel.TabIndex = 52
        Me.btnCancel.Text = "Cancel"
        '
        'BntCompany
        '
        Me.BntCompany.Location = New System.Drawing.Point(640, 304)
        Me.BntCompany.Name = "BntCompany"
        Me.BntCompany.Size = New System.Drawing.Size(88, 24)
        Me.BntCompany.TabIndex = 53
        Me.BntCompany.Text = "&Close"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 344)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(712, 1)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Label7"
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(24, 352)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(696, 96)
        Me.lblNote.TabIndex = 121
        Me.lblNote.Text = "NOTE"
        '
        'frmSetupDeductItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 464)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNote, Me.Label7, Me.BntCompany, Me.btnCancel, Me.btnSave, Me.lstDesc, Me.btnDesc5, Me.chkPctIncome5, Me.chkSSTaxable5, Me.chkTaxable5, Me.txtLimit5, Me.btnEdit5, Me.txtDesc5, Me.Label9, Me.btnDesc4, Me.chkPctIncome4, Me.chkSSTaxable4, Me.chkTaxable4, Me.txtLimit4, Me.btnEdit4, Me.txtDesc4, Me.Label4, Me.btnDesc3, Me.chkPctIncome3, Me.chkSSTaxable3, Me.chkTaxable3, Me.txtLimit3, Me.btnEdit3, Me.txtDesc3, Me.Label3, Me.btnDesc2, Me.chkPctIncome2, Me.chkSSTaxable2, Me.chkTaxable2, Me.txtLimit2, Me.btnEdit2, Me.txtDesc2, Me.Label2, Me.btnDesc1, Me.chkPctIncome1, Me.chkSSTaxable1, Me.chkTaxable1, Me.txtLimit1, Me.btnEdit1, Me.txtDesc1, Me.Label1, Me.Label5, Me.Label8, Me.Label13, Me.Label12, Me.Label11, Me.Label6, Me.lblDescriptions, Me.lblTitle, Me.PictureBox1})
        Me.Name = "frmSetupDeductItem"
        Me.Text = "Payroll Deduction Setup"
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents chkSSTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents chkSSTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDesc1 As System.Windows.Forms.Button
    Friend WithEvents chkSSTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDesc2 As System.Windows.Forms.Button
    Friend WithEvents btnDesc3 As System.Windows.Forms.Button
    Friend WithEvents btnDesc4 As System.Windows.Forms.Button
    Friend WithEvents btnDesc5 As System.Windows.Forms.Button
    Friend WithEvents lblDescriptions As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLimit2 As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLimit3 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLimit4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit5 As System.Windows.Forms.TextBox
    Friend WithEvents BntCompany As System.Windows.Forms.Button
    Friend WithEvents btnEdit5 As System.Windows.Forms.Button
    Friend WithEvents btnEdit4 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnEdit3 As System.Windows.Forms.Button
    Friend WithEvents btnEdit2 As System.Windows.Forms.Button
    Friend WithEvents btnEdit1 As System.Windows.Forms.Button
    Friend WithEvents txtLimit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc2 As System.Windows.Forms.TextBox
End Class
