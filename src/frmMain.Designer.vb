Partial Class frmMain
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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCompany As System.Windows.Forms.Button
    Friend WithEvents mnuPassword As System.Windows.Forms.MenuItem
    Friend WithEvents btnEmployee As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExitProgram As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpfile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeductionRpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImportTaxTables As System.Windows.Forms.MenuItem
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents lblStateDesc As System.Windows.Forms.Label
    Friend WithEvents mnuWageRpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRename As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuW2Rpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQuartelyRpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReports As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChecks As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHistory As System.Windows.Forms.MenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mnuInputs As System.Windows.Forms.MenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents mnuPayroll As System.Windows.Forms.MenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents mnuEmployee As System.Windows.Forms.MenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mnuCompany As System.Windows.Forms.MenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mnuEmployeeRpt As System.Windows.Forms.MenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnEmployeeRpt As System.Windows.Forms.Button
    Friend WithEvents btnWageRpt As System.Windows.Forms.Button
    Friend WithEvents BtnEnd As System.Windows.Forms.Button
    Friend WithEvents btnPayrollRpt As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnW2Rpt As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnDeductionRpt As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnPayroll As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnHistory As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSetup As System.Windows.Forms.MenuItem
    Friend WithEvents btnChecks As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuBackup = New System.Windows.Forms.MenuItem
        Me.mnuRename = New System.Windows.Forms.MenuItem
        Me.mnuDelete = New System.Windows.Forms.MenuItem
        Me.mnuImportTaxTables = New System.Windows.Forms.MenuItem
        Me.mnuExitProgram = New System.Windows.Forms.MenuItem
        Me.mnuSetup = New System.Windows.Forms.MenuItem
        Me.mnuCompany = New System.Windows.Forms.MenuItem
        Me.mnuEmployee = New System.Windows.Forms.MenuItem
        Me.mnuPassword = New System.Windows.Forms.MenuItem
        Me.mnuPayroll = New System.Windows.Forms.MenuItem
        Me.mnuInputs = New System.Windows.Forms.MenuItem
        Me.mnuHistory = New System.Windows.Forms.MenuItem
        Me.mnuChecks = New System.Windows.Forms.MenuItem
        Me.mnuReports = New System.Windows.Forms.MenuItem
        Me.mnuQuartelyRpt = New System.Windows.Forms.MenuItem
        Me.mnuW2Rpt = New System.Windows.Forms.MenuItem
        Me.mnuWageRpt = New System.Windows.Forms.MenuItem
        Me.mnuDeductionRpt = New System.Windows.Forms.MenuItem
        Me.mnuEmployeeRpt = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpfile = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblWarning = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblStateDesc = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnCompany = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEmployee = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnPayroll = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnHistory = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnChecks = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnPayrollRpt = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnW2Rpt = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnWageRpt = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnDeductionRpt = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnEmployeeRpt = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtnEnd = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuSetup, Me.mnuPayroll, Me.mnuReports, Me.mnuHelp})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNew, Me.mnuOpen, Me.mnuBackup, Me.mnuRename, Me.mnuDelete, Me.mnuImportTaxTables, Me.mnuExitProgram})
        Me.MenuItem1.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Index = 0
        Me.mnuNew.Text = "&New Payroll File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 1
        Me.mnuOpen.Text = "&Open Payroll File"
        '
        'mnuBackup
        '
        Me.mnuBackup.Index = 2
        Me.mnuBackup.Text = "&Backup Payroll File"
        '
        'mnuRename
        '
        Me.mnuRename.Index = 3
        Me.mnuRename.Text = "&Rename Payroll File"
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 4
        Me.mnuDelete.Text = "&Delete Payroll File"
        '
        'mnuImportTaxTables
        '
        Me.mnuImportTaxTables.Index = 5
        Me.mnuImportTaxTables.Text = "&Import Tax Tables"
        '
        'mnuExitProgram
        '
        Me.mnuExitProgram.Index = 6
        Me.mnuExitProgram.Text = "E&xit"
        '
        'mnuSetup
        '
        Me.mnuSetup.Index = 1
        Me.mnuSetup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCompany, Me.mnuEmployee, Me.mnuPassword})
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuCompany
        '
        Me.mnuCompany.Index = 0
        Me.mnuCompany.Text = "&Company"
        '
        'mnuEmployee
        '
        Me.mnuEmployee.Index = 1
        Me.mnuEmployee.Text = "&Employees"
        '
        'mnuPassword
        '
        Me.mnuPassword.Index = 2
        Me.mnuPassword.Text = "&Password"
        '
        'mnuPayroll
        '
        Me.mnuPayroll.Index = 2
        Me.mnuPayroll.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuInputs, Me.mnuHistory, Me.mnuChecks})
        Me.mnuPayroll.Text = "&Payroll"
        '
        'mnuInputs
        '
        Me.mnuInputs.Index = 0
        Me.mnuInputs.Text = "Payroll &Entry"
        '
        'mnuHistory
        '
        Me.mnuHistory.Index = 1
        Me.mnuHistory.Text = "Payroll &History"
        '
        'mnuChecks
        '
        Me.mnuChecks.Index = 2
        Me.mnuChecks.Text = "Print &Checks"
        '
        'mnuReports
        '
        Me.mnuReports.Index = 3
        Me.mnuReports.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuQuartelyRpt, Me.mnuW2Rpt, Me.mnuWageRpt, Me.mnuDeductionRpt, Me.mnuEmployeeRpt})
        Me.mnuReports.Text = "&Reports"
        '
        'mnuQuartelyRpt
        '
        Me.mnuQuartelyRpt.Index = 0
        Me.mnuQuartelyRpt.Text = "&Quarterly Taxes"
        '
        'mnuW2Rpt
        '
        Me.mnuW2Rpt.Index = 1
        Me.mnuW2Rpt.Text = "&W-2 Summary"
        '
        'mnuWageRpt
        '
        Me.mnuWageRpt.Index = 2
        Me.mnuWageRpt.Text = "W&ages"
        '
        'mnuDeductionRpt
        '
        Me.mnuDeductionRpt.Index = 3
        Me.mnuDeductionRpt.Text = "&Deductions"
        '
        'mnuEmployeeRpt
        '
        Me.mnuEmployeeRpt.Index = 4
        Me.mnuEmployeeRpt.Text = "&Employees"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 4
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpfile, Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpfile
        '
        Me.mnuHelpfile.Index = 0
        Me.mnuHelpfile.Text = "&Help Topics"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 1
        Me.mnuAbout.Text = "&About"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(152, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(440, 28)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "DorneVia Payroll"
        '
        'lblWarning
        '
        Me.lblWarning.ForeColor = System.Drawing.Color.Red
        Me.lblWarning.Visible = False
        Me.lblWarning.Location = New System.Drawing.Point(16, 60)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(576, 32)
        Me.lblWarning.TabIndex = 2
        Me.lblWarning.Text = ""
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(16, 96)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(120, 16)
        Me.lblState.TabIndex = 3
        Me.lblState.Text = ""
        '
        'lblStateDesc
        '
        Me.lblStateDesc.Location = New System.Drawing.Point(136, 96)
        Me.lblStateDesc.Name = "lblStateDesc"
        Me.lblStateDesc.Size = New System.Drawing.Size(456, 16)
        Me.lblStateDesc.TabIndex = 4
        Me.lblStateDesc.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(16, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(576, 16)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Payroll"
        '
        'btnCompany
        '
        Me.btnCompany.Location = New System.Drawing.Point(16, 140)
        Me.btnCompany.Name = "btnCompany"
        Me.btnCompany.Size = New System.Drawing.Size(112, 24)
        Me.btnCompany.TabIndex = 6
        Me.btnCompany.Text = "&Company"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(456, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Company name, state, unemployment rate and pay period; wage and deduction items"
        '
        'btnEmployee
        '
        Me.btnEmployee.Location = New System.Drawing.Point(16, 172)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(112, 24)
        Me.btnEmployee.TabIndex = 8
        Me.btnEmployee.Text = "&Employees"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(456, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Add, change and delete employees and their tax settings"
        '
        'btnPayroll
        '
        Me.btnPayroll.Location = New System.Drawing.Point(16, 204)
        Me.btnPayroll.Name = "btnPayroll"
        Me.btnPayroll.Size = New System.Drawing.Size(112, 24)
        Me.btnPayroll.TabIndex = 10
        Me.btnPayroll.Text = "&Payroll"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(136, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Enter hours and pay for a pay date and submit the payroll"
        '
        'btnHistory
        '
        Me.btnHistory.Location = New System.Drawing.Point(16, 236)
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Size = New System.Drawing.Size(112, 24)
        Me.btnHistory.TabIndex = 12
        Me.btnHistory.Text = "H&istory"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(136, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(456, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Look at and change submitted and manual payrolls"
        '
        'btnChecks
        '
        Me.btnChecks.Location = New System.Drawing.Point(16, 268)
        Me.btnChecks.Name = "btnChecks"
        Me.btnChecks.Size = New System.Drawing.Size(112, 24)
        Me.btnChecks.TabIndex = 14
        Me.btnChecks.Text = "Chec&ks"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(136, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(456, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Print the checks of a pay date"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(16, 300)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(112, 24)
        Me.btnHelp.TabIndex = 16
        Me.btnHelp.Text = "He&lp"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(136, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(456, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "How to use each screen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnPayrollRpt, Me.Label7, Me.btnW2Rpt, Me.Label8, Me.btnWageRpt, Me.Label9, Me.btnDeductionRpt, Me.Label10, Me.btnEmployeeRpt, Me.Label11})
        Me.GroupBox1.Location = New System.Drawing.Point(16, 336)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 192)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.Text = "Reports"
        '
        'btnPayrollRpt
        '
        Me.btnPayrollRpt.Location = New System.Drawing.Point(8, 20)
        Me.btnPayrollRpt.Name = "btnPayrollRpt"
        Me.btnPayrollRpt.Size = New System.Drawing.Size(112, 24)
        Me.btnPayrollRpt.TabIndex = 0
        Me.btnPayrollRpt.Text = "&Quarterly Taxes"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(128, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(432, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Taxes withheld and owed by quarter"
        '
        'btnW2Rpt
        '
        Me.btnW2Rpt.Location = New System.Drawing.Point(8, 52)
        Me.btnW2Rpt.Name = "btnW2Rpt"
        Me.btnW2Rpt.Size = New System.Drawing.Size(112, 24)
        Me.btnW2Rpt.TabIndex = 2
        Me.btnW2Rpt.Text = "&W-2 Summary"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(128, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(432, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Yearly wages and taxes of each employee"
        '
        'btnWageRpt
        '
        Me.btnWageRpt.Location = New System.Drawing.Point(8, 84)
        Me.btnWageRpt.Name = "btnWageRpt"
        Me.btnWageRpt.Size = New System.Drawing.Size(112, 24)
        Me.btnWageRpt.TabIndex = 4
        Me.btnWageRpt.Text = "W&ages"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(128, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(432, 16)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Wages paid"
        '
        'btnDeductionRpt
        '
        Me.btnDeductionRpt.Location = New System.Drawing.Point(8, 116)
        Me.btnDeductionRpt.Name = "btnDeductionRpt"
        Me.btnDeductionRpt.Size = New System.Drawing.Size(112, 24)
        Me.btnDeductionRpt.TabIndex = 6
        Me.btnDeductionRpt.Text = "&Deductions"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(128, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(432, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Deductions taken"
        '
        'btnEmployeeRpt
        '
        Me.btnEmployeeRpt.Location = New System.Drawing.Point(8, 148)
        Me.btnEmployeeRpt.Name = "btnEmployeeRpt"
        Me.btnEmployeeRpt.Size = New System.Drawing.Size(112, 24)
        Me.btnEmployeeRpt.TabIndex = 8
        Me.btnEmployeeRpt.Text = "Em&ployees"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(128, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(432, 16)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Employees and their pay"
        '
        'BtnEnd
        '
        Me.BtnEnd.Location = New System.Drawing.Point(16, 540)
        Me.BtnEnd.Name = "BtnEnd"
        Me.BtnEnd.Size = New System.Drawing.Size(112, 24)
        Me.BtnEnd.TabIndex = 19
        Me.BtnEnd.Text = "E&xit"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(136, 544)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(456, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Close the payroll file and end the program"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 572)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(576, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = ""
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(608, 596)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.lblTitle, Me.lblWarning, Me.lblState, Me.lblStateDesc, Me.Label13, Me.btnCompany, Me.Label1, Me.btnEmployee, Me.Label2, Me.btnPayroll, Me.Label3, Me.btnHistory, Me.Label4, Me.btnChecks, Me.Label5, Me.btnHelp, Me.Label6, Me.GroupBox1, Me.BtnEnd, Me.Label12, Me.Label14})
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "DorneVia"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
