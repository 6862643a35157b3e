Partial Class frmHistory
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

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPayperiodDesc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents txtGrossSSTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents mnuBacktomain As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents txtGrossFICATaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblMInit As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents lblFname As System.Windows.Forms.Label
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lblLname As System.Windows.Forms.Label
    Friend WithEvents txtFedUnEmpTax As System.Windows.Forms.TextBox
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents lblUD5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblUD4 As System.Windows.Forms.Label
    Friend WithEvents lblUD3 As System.Windows.Forms.Label
    Friend WithEvents lblUD2 As System.Windows.Forms.Label
    Friend WithEvents txtStateUnEmpTax As System.Windows.Forms.TextBox
    Friend WithEvents lblUD1 As System.Windows.Forms.Label
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents mnuEditHistory As System.Windows.Forms.MenuItem
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents grpRates As System.Windows.Forms.GroupBox
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPayrollDates As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectDate As System.Windows.Forms.Label
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents BntHome As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDateLastEdit As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDateEndPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblDateLastEdit As System.Windows.Forms.Label
    Friend WithEvents txtDateStartPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtGrossIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblSubmitDate As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtDateSubmitted As System.Windows.Forms.TextBox
    Friend WithEvents txtGrossTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsSick As System.Windows.Forms.Label
    Friend WithEvents txtHrsSick As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsVacation As System.Windows.Forms.Label
    Friend WithEvents optPayroll As System.Windows.Forms.RadioButton
    Friend WithEvents txtHrsVacation As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsOT As System.Windows.Forms.Label
    Friend WithEvents txtHrsOT As System.Windows.Forms.TextBox
    Friend WithEvents optManual As System.Windows.Forms.RadioButton
    Friend WithEvents lblHrsRegular As System.Windows.Forms.Label
    Friend WithEvents txtHrsRegular As System.Windows.Forms.TextBox
    Friend WithEvents lblPaySalary As System.Windows.Forms.Label
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents txtPaySalary As System.Windows.Forms.TextBox
    Friend WithEvents lblPaySick As System.Windows.Forms.Label
    Friend WithEvents txtPaySick As System.Windows.Forms.TextBox
    Friend WithEvents txtUD1Val As System.Windows.Forms.TextBox
    Friend WithEvents lblPayVacation As System.Windows.Forms.Label
    Friend WithEvents txtPayVacation As System.Windows.Forms.TextBox
    Friend WithEvents lblPayOvertime As System.Windows.Forms.Label
    Friend WithEvents txtUD2Val As System.Windows.Forms.TextBox
    Friend WithEvents txtPayOT As System.Windows.Forms.TextBox
    Friend WithEvents lblPayRegular As System.Windows.Forms.Label
    Friend WithEvents txtPayRegular As System.Windows.Forms.TextBox
    Friend WithEvents txtUD3Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage5 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay5Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage4 As System.Windows.Forms.Label
    Friend WithEvents txtUD4Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay4Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage3 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay3Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD5Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage2 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay2Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage1 As System.Windows.Forms.Label
    Friend WithEvents txtSStax As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtUDPay1Val As System.Windows.Forms.TextBox
    Friend WithEvents lblIncomeTax As System.Windows.Forms.Label
    Friend WithEvents lblSStax As System.Windows.Forms.Label
    Friend WithEvents txtIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents lblStateIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtStateIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents txtMedicareTax As System.Windows.Forms.TextBox
    Friend WithEvents lblMedicareTax As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.optPayroll = New System.Windows.Forms.RadioButton
        Me.optManual = New System.Windows.Forms.RadioButton
        Me.lblSelectDate = New System.Windows.Forms.Label
        Me.cboPayrollDates = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDateStartPeriod = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDateEndPeriod = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPayperiodDesc = New System.Windows.Forms.TextBox
        Me.lblSubmitDate = New System.Windows.Forms.Label
        Me.txtDateSubmitted = New System.Windows.Forms.TextBox
        Me.lblDateLastEdit = New System.Windows.Forms.Label
        Me.txtDateLastEdit = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblHrsRegular = New System.Windows.Forms.Label
        Me.txtHrsRegular = New System.Windows.Forms.TextBox
        Me.lblHrsOT = New System.Windows.Forms.Label
        Me.txtHrsOT = New System.Windows.Forms.TextBox
        Me.lblHrsVacation = New System.Windows.Forms.Label
        Me.txtHrsVacation = New System.Windows.Forms.TextBox
        Me.lblHrsSick = New System.Windows.Forms.Label
        Me.txtHrsSick = New System.Windows.Forms.TextBox
        Me.grpRates = New System.Windows.Forms.GroupBox
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblPaySalary = New System.Windows.Forms.Label
        Me.txtPaySalary = New System.Windows.Forms.TextBox
        Me.lblPayRegular = New System.Windows.Forms.Label
        Me.txtPayRegular = New System.Windows.Forms.TextBox
        Me.lblPayOvertime = New System.Windows.Forms.Label
        Me.txtPayOT = New System.Windows.Forms.TextBox
        Me.lblPayVacation = New System.Windows.Forms.Label
        Me.txtPayVacation = New System.Windows.Forms.TextBox
        Me.lblPaySick = New System.Windows.Forms.Label
        Me.txtPaySick = New System.Windows.Forms.TextBox
        Me.lblUDWage1 = New System.Windows.Forms.Label
        Me.txtUDPay1Val = New System.Windows.Forms.TextBox
        Me.lblUDWage2 = New System.Windows.Forms.Label
        Me.txtUDPay2Val = New System.Windows.Forms.TextBox
        Me.lblUDWage3 = New System.Windows.Forms.Label
        Me.txtUDPay3Val = New System.Windows.Forms.TextBox
        Me.lblUDWage4 = New System.Windows.Forms.Label
        Me.txtUDPay4Val = New System.Windows.Forms.TextBox
        Me.lblUDWage5 = New System.Windows.Forms.Label
        Me.txtUDPay5Val = New System.Windows.Forms.TextBox
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtGrossIncome = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFedUnEmpTax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtStateUnEmpTax = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblIncomeTax = New System.Windows.Forms.Label
        Me.txtIncomeTax = New System.Windows.Forms.TextBox
        Me.lblSStax = New System.Windows.Forms.Label
        Me.txtSStax = New System.Windows.Forms.TextBox
        Me.lblMedicareTax = New System.Windows.Forms.Label
        Me.txtMedicareTax = New System.Windows.Forms.TextBox
        Me.lblStateIncomeTax = New System.Windows.Forms.Label
        Me.txtStateIncomeTax = New System.Windows.Forms.TextBox
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.txtUD1Val = New System.Windows.Forms.TextBox
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.txtUD2Val = New System.Windows.Forms.TextBox
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.txtUD3Val = New System.Windows.Forms.TextBox
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.txtUD4Val = New System.Windows.Forms.TextBox
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.txtUD5Val = New System.Windows.Forms.TextBox
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNetIncome = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtGrossTaxableIncome = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtGrossFICATaxableIncome = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtGrossSSTaxableIncome = New System.Windows.Forms.TextBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.lblRecord = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.BntHome = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuBacktomain = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditHistory = New System.Windows.Forms.MenuItem
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grpRates.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(128, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(504, 24)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Payroll History"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, -49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(304, 49)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Employee"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.optPayroll, Me.optManual})
        Me.GroupBox5.Location = New System.Drawing.Point(24, 40)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(232, 56)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Show"
        '
        'optPayroll
        '
        Me.optPayroll.Location = New System.Drawing.Point(16, 24)
        Me.optPayroll.Name = "optPayroll"
        Me.optPayroll.Size = New System.Drawing.Size(88, 20)
        Me.optPayroll.TabIndex = 0
        Me.optPayroll.Text = "Payroll"
        '
        'optManual
        '
        Me.optManual.Location = New System.Drawing.Point(112, 24)
        Me.optManual.Name = "optManual"
        Me.optManual.Size = New System.Drawing.Size(112, 20)
        Me.optManual.TabIndex = 1
        Me.optManual.Text = "Manual entries"
        '
        'lblSelectDate
        '
        Me.lblSelectDate.Location = New System.Drawing.Point(272, 40)
        Me.lblSelectDate.Name = "lblSelectDate"
        Me.lblSelectDate.Size = New System.Drawing.Size(112, 20)
        Me.lblSelectDate.TabIndex = 4
        Me.lblSelectDate.Text = "Pay Period Ending"
        Me.lblSelectDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPayrollDates
        '
        Me.cboPayrollDates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayrollDates.Location = New System.Drawing.Point(392, 40)
        Me.cboPayrollDates.Name = "cboPayrollDates"
        Me.cboPayrollDates.Size = New System.Drawing.Size(112, 21)
        Me.cboPayrollDates.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(272, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Start Date"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateStartPeriod
        '
        Me.txtDateStartPeriod.Location = New System.Drawing.Point(392, 64)
        Me.txtDateStartPeriod.Name = "txtDateStartPeriod"
        Me.txtDateStartPeriod.ReadOnly = True
        Me.txtDateStartPeriod.Size = New System.Drawing.Size(112, 20)
        Me.txtDateStartPeriod.TabIndex = 7
        Me.txtDateStartPeriod.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(272, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "End Date"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateEndPeriod
        '
        Me.txtDateEndPeriod.Location = New System.Drawing.Point(392, 88)
        Me.txtDateEndPeriod.Name = "txtDateEndPeriod"
        Me.txtDateEndPeriod.ReadOnly = True
        Me.txtDateEndPeriod.Size = New System.Drawing.Size(112, 20)
        Me.txtDateEndPeriod.TabIndex = 9
        Me.txtDateEndPeriod.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(528, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 20)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Payroll Period"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayperiodDesc
        '
        Me.txtPayperiodDesc.Location = New System.Drawing.Point(624, 40)
        Me.txtPayperiodDesc.Name = "txtPayperiodDesc"
        Me.txtPayperiodDesc.ReadOnly = True
        Me.txtPayperiodDesc.Size = New System.Drawing.Size(136, 20)
        Me.txtPayperiodDesc.TabIndex = 11
        Me.txtPayperiodDesc.Text = ""
        '
        'lblSubmitDate
        '
        Me.lblSubmitDate.Location = New System.Drawing.Point(528, 64)
        Me.lblSubmitDate.Name = "lblSubmitDate"
        Me.lblSubmitDate.Size = New System.Drawing.Size(88, 20)
        Me.lblSubmitDate.TabIndex = 12
        Me.lblSubmitDate.Text = "Date Submitted"
        Me.lblSubmitDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateSubmitted
        '
        Me.txtDateSubmitted.Location = New System.Drawing.Point(624, 64)
        Me.txtDateSubmitted.Name = "txtDateSubmitted"
        Me.txtDateSubmitted.ReadOnly = True
        Me.txtDateSubmitted.Size = New System.Drawing.Size(136, 20)
        Me.txtDateSubmitted.TabIndex = 13
        Me.txtDateSubmitted.Text = ""
        '
        'lblDateLastEdit
        '
        Me.lblDateLastEdit.Location = New System.Drawing.Point(528, 88)
        Me.lblDateLastEdit.Name = "lblDateLastEdit"
        Me.lblDateLastEdit.Size = New System.Drawing.Size(88, 20)
        Me.lblDateLastEdit.TabIndex = 14
        Me.lblDateLastEdit.Text = "Last Edited"
        Me.lblDateLastEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateLastEdit
        '
        Me.txtDateLastEdit.Location = New System.Drawing.Point(624, 88)
        Me.txtDateLastEdit.Name = "txtDateLastEdit"
        Me.txtDateLastEdit.ReadOnly = True
        Me.txtDateLastEdit.Size = New System.Drawing.Size(136, 20)
        Me.txtDateLastEdit.TabIndex = 15
        Me.txtDateLastEdit.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblLname, Me.txtLname, Me.lblFname, Me.txtFName, Me.lblMInit, Me.txtMInit, Me.lblSSN, Me.txtSSN})
        Me.GroupBox1.Location = New System.Drawing.Point(24, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 128)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Information"
        '
        'lblLname
        '
        Me.lblLname.Location = New System.Drawing.Point(8, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(100, 24)
        Me.lblLname.TabIndex = 0
        Me.lblLname.Text = "Last Name"
        Me.lblLname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLname
        '
        Me.txtLname.Location = New System.Drawing.Point(120, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.ReadOnly = True
        Me.txtLname.Size = New System.Drawing.Size(100, 20)
        Me.txtLname.TabIndex = 1
        Me.txtLname.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Location = New System.Drawing.Point(8, 48)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(100, 24)
        Me.lblFname.TabIndex = 2
        Me.lblFname.Text = "First Name"
        Me.lblFname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFName
        '
        Me.txtFName.Location = New System.Drawing.Point(120, 48)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.ReadOnly = True
        Me.txtFName.Size = New System.Drawing.Size(100, 20)
        Me.txtFName.TabIndex = 3
        Me.txtFName.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Location = New System.Drawing.Point(8, 72)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(100, 24)
        Me.lblMInit.TabIndex = 4
        Me.lblMInit.Text = "Middle Init"
        Me.lblMInit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMInit
        '
        Me.txtMInit.Location = New System.Drawing.Point(120, 72)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.ReadOnly = True
        Me.txtMInit.Size = New System.Drawing.Size(100, 20)
        Me.txtMInit.TabIndex = 5
        Me.txtMInit.Text = ""
        '
        'lblSSN
        '
        Me.lblSSN.Location = New System.Drawing.Point(8, 96)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(100, 24)
        Me.lblSSN.TabIndex = 6
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSSN
        '
        Me.txtSSN.Location = New System.Drawing.Point(120, 96)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.Size = New System.Drawing.Size(100, 20)
        Me.txtSSN.TabIndex = 7
        Me.txtSSN.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHrsRegular, Me.txtHrsRegular, Me.lblHrsOT, Me.txtHrsOT, Me.lblHrsVacation, Me.txtHrsVacation, Me.lblHrsSick, Me.txtHrsSick})
        Me.GroupBox4.Location = New System.Drawing.Point(24, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(232, 128)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Hours"
        '
        'lblHrsRegular
        '
        Me.lblHrsRegular.Location = New System.Drawing.Point(8, 24)
        Me.lblHrsRegular.Name = "lblHrsRegular"
        Me.lblHrsRegular.Size = New System.Drawing.Size(100, 24)
        Me.lblHrsRegular.TabIndex = 0
        Me.lblHrsRegular.Text = "Regular"
        Me.lblHrsRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsRegular
        '
        Me.txtHrsRegular.Location = New System.Drawing.Point(120, 24)
        Me.txtHrsRegular.Name = "txtHrsRegular"
        Me.txtHrsRegular.ReadOnly = True
        Me.txtHrsRegular.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsRegular.TabIndex = 1
        Me.txtHrsRegular.Text = ""
        '
        'lblHrsOT
        '
        Me.lblHrsOT.Location = New System.Drawing.Point(8, 48)
        Me.lblHrsOT.Name = "lblHrsOT"
        Me.lblHrsOT.Size = New System.Drawing.Size(100, 24)
        Me.lblHrsOT.TabIndex = 2
        Me.lblHrsOT.Text = "Overtime"
        Me.lblHrsOT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsOT
        '
        Me.txtHrsOT.Location = New System.Drawing.Point(120, 48)
        Me.txtHrsOT.Name = "txtHrsOT"
        Me.txtHrsOT.ReadOnly = True
        Me.txtHrsOT.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsOT.TabIndex = 3
        Me.txtHrsOT.Text = ""
        '
        'lblHrsVacation
        '
        Me.lblHrsVacation.Location = New System.Drawing.Point(8, 72)
        Me.lblHrsVacation.Name = "lblHrsVacation"
        Me.lblHrsVacation.Size = New System.Drawing.Size(100, 24)
        Me.lblHrsVacation.TabIndex = 4
        Me.lblHrsVacation.Text = "Vacation"
        Me.lblHrsVacation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsVacation
        '
        Me.txtHrsVacation.Location = New System.Drawing.Point(120, 72)
        Me.txtHrsVacation.Name = "txtHrsVacation"
        Me.txtHrsVacation.ReadOnly = True
        Me.txtHrsVacation.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsVacation.TabIndex = 5
        Me.txtHrsVacation.Text = ""
        '
        'lblHrsSick
        '
        Me.lblHrsSick.Location = New System.Drawing.Point(8, 96)
        Me.lblHrsSick.Name = "lblHrsSick"
        Me.lblHrsSick.Size = New System.Drawing.Size(100, 24)
        Me.lblHrsSick.TabIndex = 6
        Me.lblHrsSick.Text = "Sick"
        Me.lblHrsSick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsSick
        '
        Me.txtHrsSick.Location = New System.Drawing.Point(120, 96)
        Me.txtHrsSick.Name = "txtHrsSick"
        Me.txtHrsSick.ReadOnly = True
        Me.txtHrsSick.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsSick.TabIndex = 7
        Me.txtHrsSick.Text = ""
        '
        'grpRates
        '
        Me.grpRates.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkSalary, Me.Label2, Me.txtSalaryAnnual, Me.Label1, Me.txtPayHourly, Me.Label3, Me.txtOTMultiplier})
        Me.grpRates.Location = New System.Drawing.Point(24, 360)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(232, 128)
        Me.grpRates.TabIndex = 18
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Pay Rate"
        '
        'chkSalary
        '
        Me.chkSalary.Location = New System.Drawing.Point(16, 24)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(200, 16)
        Me.chkSalary.TabIndex = 0
        Me.chkSalary.Text = "Salary Employee"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Annual Salary"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(120, 48)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.ReadOnly = True
        Me.txtSalaryAnnual.Size = New System.Drawing.Size(96, 20)
        Me.txtSalaryAnnual.TabIndex = 2
        Me.txtSalaryAnnual.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Hourly Rate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayHourly
        '
        Me.txtPayHourly.Location = New System.Drawing.Point(120, 72)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.ReadOnly = True
        Me.txtPayHourly.Size = New System.Drawing.Size(96, 20)
        Me.txtPayHourly.TabIndex = 4
        Me.txtPayHourly.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Overtime Multiplier"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.Location = New System.Drawing.Point(120, 96)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.ReadOnly = True
        Me.txtOTMultiplier.Size = New System.Drawing.Size(96, 20)
        Me.txtOTMultiplier.TabIndex = 6
        Me.txtOTMultiplier.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPaySalary, Me.txtPaySalary, Me.lblPayRegular, Me.txtPayRegular, Me.lblPayOvertime, Me.txtPayOT, Me.lblPayVacation, Me.txtPayVacation, Me.lblPaySick, Me.txtPaySick, Me.lblUDWage1, Me.txtUDPay1Val, Me.lblUDWage2, Me.txtUDPay2Val, Me.lblUDWage3, Me.txtUDPay3Val, Me.lblUDWage4, Me.txtUDPay4Val, Me.lblUDWage5, Me.txtUDPay5Val, Me.lblLine1, Me.Label7, Me.txtGrossIncome, Me.Label6, Me.txtFedUnEmpTax, Me.Label5, Me.txtStateUnEmpTax})
        Me.GroupBox3.Location = New System.Drawing.Point(264, 120)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 368)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Earnings"
        '
        'lblPaySalary
        '
        Me.lblPaySalary.Location = New System.Drawing.Point(8, 24)
        Me.lblPaySalary.Name = "lblPaySalary"
        Me.lblPaySalary.Size = New System.Drawing.Size(144, 24)
        Me.lblPaySalary.TabIndex = 0
        Me.lblPaySalary.Text = "Salary"
        Me.lblPaySalary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPaySalary
        '
        Me.txtPaySalary.Location = New System.Drawing.Point(160, 24)
        Me.txtPaySalary.Name = "txtPaySalary"
        Me.txtPaySalary.ReadOnly = True
        Me.txtPaySalary.Size = New System.Drawing.Size(88, 20)
        Me.txtPaySalary.TabIndex = 1
        Me.txtPaySalary.Text = ""
        '
        'lblPayRegular
        '
        Me.lblPayRegular.Location = New System.Drawing.Point(8, 48)
        Me.lblPayRegular.Name = "lblPayRegular"
        Me.lblPayRegular.Size = New System.Drawing.Size(144, 24)
        Me.lblPayRegular.TabIndex = 2
        Me.lblPayRegular.Text = "Regular"
        Me.lblPayRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayRegular
        '
        Me.txtPayRegular.Location = New System.Drawing.Point(160, 48)
        Me.txtPayRegular.Name = "txtPayRegular"
        Me.txtPayRegular.ReadOnly = True
        Me.txtPayRegular.Size = New System.Drawing.Size(88, 20)
        Me.txtPayRegular.TabIndex = 3
        Me.txtPayRegular.Text = ""
        '
        'lblPayOvertime
        '
        Me.lblPayOvertime.Location = New System.Drawing.Point(8, 72)
        Me.lblPayOvertime.Name = "lblPayOvertime"
        Me.lblPayOvertime.Size = New System.Drawing.Size(144, 24)
        Me.lblPayOvertime.TabIndex = 4
        Me.lblPayOvertime.Text = "Overtime"
        Me.lblPayOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayOT
        '
        Me.txtPayOT.Location = New System.Drawing.Point(160, 72)
        Me.txtPayOT.Name = "txtPayOT"
        Me.txtPayOT.ReadOnly = True
        Me.txtPayOT.Size = New System.Drawing.Size(88, 20)
        Me.txtPayOT.TabIndex = 5
        Me.txtPayOT.Text = ""
        '
        'lblPayVacation
        '
        Me.lblPayVacation.Location = New System.Drawing.Point(8, 96)
        Me.lblPayVacation.Name = "lblPayVacation"
        Me.lblPayVacation.Size = New System.Drawing.Size(144, 24)
        Me.lblPayVacation.TabIndex = 6
        Me.lblPayVacation.Text = "Vacation"
        Me.lblPayVacation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayVacation
        '
        Me.txtPayVacation.Location = New System.Drawing.Point(160, 96)
        Me.txtPayVacation.Name = "txtPayVacation"
        Me.txtPayVacation.ReadOnly = True
        Me.txtPayVacation.Size = New System.Drawing.Size(88, 20)
        Me.txtPayVacation.TabIndex = 7
        Me.txtPayVacation.Text = ""
        '
        'lblPaySick
        '
        Me.lblPaySick.Location = New System.Drawing.Point(8, 120)
        Me.lblPaySick.Name = "lblPaySick"
        Me.lblPaySick.Size = New System.Drawing.Size(144, 24)
        Me.lblPaySick.TabIndex = 8
        Me.lblPaySick.Text = "Sick"
        Me.lblPaySick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPaySick
        '
        Me.txtPaySick.Location = New System.Drawing.Point(160, 120)
        Me.txtPaySick.Name = "txtPaySick"
        Me.txtPaySick.ReadOnly = True
        Me.txtPaySick.Size = New System.Drawing.Size(88, 20)
        Me.txtPaySick.TabIndex = 9
        Me.txtPaySick.Text = ""
        '
        'lblUDWage1
        '
        Me.lblUDWage1.Location = New System.Drawing.Point(8, 144)
        Me.lblUDWage1.Name = "lblUDWage1"
        Me.lblUDWage1.Size = New System.Drawing.Size(144, 24)
        Me.lblUDWage1.TabIndex = 10
        Me.lblUDWage1.Text = "Desc 1"
        Me.lblUDWage1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay1Val
        '
        Me.txtUDPay1Val.Location = New System.Drawing.Point(160, 144)
        Me.txtUDPay1Val.Name = "txtUDPay1Val"
        Me.txtUDPay1Val.ReadOnly = True
        Me.txtUDPay1Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPay1Val.TabIndex = 11
        Me.txtUDPay1Val.Text = ""
        '
        'lblUDWage2
        '
        Me.lblUDWage2.Location = New System.Drawing.Point(8, 168)
        Me.lblUDWage2.Name = "lblUDWage2"
        Me.lblUDWage2.Size = New System.Drawing.Size(144, 24)
        Me.lblUDWage2.TabIndex = 12
        Me.lblUDWage2.Text = "Desc 2"
        Me.lblUDWage2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay2Val
        '
        Me.txtUDPay2Val.Location = New System.Drawing.Point(160, 168)
        Me.txtUDPay2Val.Name = "txtUDPay2Val"
        Me.txtUDPay2Val.ReadOnly = True
        Me.txtUDPay2Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPay2Val.TabIndex = 13
        Me.txtUDPay2Val.Text = ""
        '
        'lblUDWage3
        '
        Me.lblUDWage3.Location = New System.Drawing.Point(8, 192)
        Me.lblUDWage3.Name = "lblUDWage3"
        Me.lblUDWage3.Size = New System.Drawing.Size(144, 24)
        Me.lblUDWage3.TabIndex = 14
        Me.lblUDWage3.Text = "Desc 3"
        Me.lblUDWage3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay3Val
        '
        Me.txtUDPay3Val.Location = New System.Drawing.Point(160, 192)
        Me.txtUDPay3Val.Name = "txtUDPay3Val"
        Me.txtUDPay3Val.ReadOnly = True
        Me.txtUDPay3Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPay3Val.TabIndex = 15
        Me.txtUDPay3Val.Text = ""
        '
        'lblUDWage4
        '
        Me.lblUDWage4.Location = New System.Drawing.Point(8, 216)
        Me.lblUDWage4.Name = "lblUDWage4"
        Me.lblUDWage4.Size = New System.Drawing.Size(144, 24)
        Me.lblUDWage4.TabIndex = 16
        Me.lblUDWage4.Text = "Desc 4"
        Me.lblUDWage4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay4Val
        '
        Me.txtUDPay4Val.Location = New System.Drawing.Point(160, 216)
        Me.txtUDPay4Val.Name = "txtUDPay4Val"
        Me.txtUDPay4Val.ReadOnly = True
        Me.txtUDPay4Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPay4Val.TabIndex = 17
        Me.txtUDPay4Val.Text = ""
        '
        'lblUDWage5
        '
        Me.lblUDWage5.Location = New System.Drawing.Point(8, 240)
        Me.lblUDWage5.Name = "lblUDWage5"
        Me.lblUDWage5.Size = New System.Drawing.Size(144, 24)
        Me.lblUDWage5.TabIndex = 18
        Me.lblUDWage5.Text = "Desc 5"
        Me.lblUDWage5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay5Val
        '
        Me.txtUDPay5Val.Location = New System.Drawing.Point(160, 240)
        Me.txtUDPay5Val.Name = "txtUDPay5Val"
        Me.txtUDPay5Val.ReadOnly = True
        Me.txtUDPay5Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUDPay5Val.TabIndex = 19
        Me.txtUDPay5Val.Text = ""
        '
        'lblLine1
        '
        Me.lblLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine1.Location = New System.Drawing.Point(8, 264)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(240, 1)
        Me.lblLine1.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 24)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Gross Pay"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrossIncome
        '
        Me.txtGrossIncome.Location = New System.Drawing.Point(160, 272)
        Me.txtGrossIncome.Name = "txtGrossIncome"
        Me.txtGrossIncome.ReadOnly = True
        Me.txtGrossIncome.Size = New System.Drawing.Size(88, 20)
        Me.txtGrossIncome.TabIndex = 22
        Me.txtGrossIncome.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(144, 24)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "FUTA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFedUnEmpTax
        '
        Me.txtFedUnEmpTax.Location = New System.Drawing.Point(160, 304)
        Me.txtFedUnEmpTax.Name = "txtFedUnEmpTax"
        Me.txtFedUnEmpTax.ReadOnly = True
        Me.txtFedUnEmpTax.Size = New System.Drawing.Size(88, 20)
        Me.txtFedUnEmpTax.TabIndex = 24
        Me.txtFedUnEmpTax.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 24)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "SUTA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStateUnEmpTax
        '
        Me.txtStateUnEmpTax.Location = New System.Drawing.Point(160, 328)
        Me.txtStateUnEmpTax.Name = "txtStateUnEmpTax"
        Me.txtStateUnEmpTax.ReadOnly = True
        Me.txtStateUnEmpTax.Size = New System.Drawing.Size(88, 20)
        Me.txtStateUnEmpTax.TabIndex = 26
        Me.txtStateUnEmpTax.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblIncomeTax, Me.txtIncomeTax, Me.lblSStax, Me.txtSStax, Me.lblMedicareTax, Me.txtMedicareTax, Me.lblStateIncomeTax, Me.txtStateIncomeTax, Me.lblUD1, Me.txtUD1Val, Me.lblUD2, Me.txtUD2Val, Me.lblUD3, Me.txtUD3Val, Me.lblUD4, Me.txtUD4Val, Me.lblUD5, Me.txtUD5Val, Me.lblLine2, Me.Label8, Me.txtNetIncome, Me.Label9, Me.txtGrossTaxableIncome, Me.Label13, Me.txtGrossFICATaxableIncome, Me.Label14, Me.txtGrossSSTaxableIncome})
        Me.GroupBox2.Location = New System.Drawing.Point(528, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 368)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deductions"
        '
        'lblIncomeTax
        '
        Me.lblIncomeTax.Location = New System.Drawing.Point(8, 24)
        Me.lblIncomeTax.Name = "lblIncomeTax"
        Me.lblIncomeTax.Size = New System.Drawing.Size(144, 24)
        Me.lblIncomeTax.TabIndex = 0
        Me.lblIncomeTax.Text = "Income Tax"
        Me.lblIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.Location = New System.Drawing.Point(160, 24)
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.ReadOnly = True
        Me.txtIncomeTax.Size = New System.Drawing.Size(88, 20)
        Me.txtIncomeTax.TabIndex = 1
        Me.txtIncomeTax.Text = ""
        '
        'lblSStax
        '
        Me.lblSStax.Location = New System.Drawing.Point(8, 48)
        Me.lblSStax.Name = "lblSStax"
        Me.lblSStax.Size = New System.Drawing.Size(144, 24)
        Me.lblSStax.TabIndex = 2
        Me.lblSStax.Text = "Social Security Tax"
        Me.lblSStax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSStax
        '
        Me.txtSStax.Location = New System.Drawing.Point(160, 48)
        Me.txtSStax.Name = "txtSStax"
        Me.txtSStax.ReadOnly = True
        Me.txtSStax.Size = New System.Drawing.Size(88, 20)
        Me.txtSStax.TabIndex = 3
        Me.txtSStax.Text = ""
        '
        'lblMedicareTax
        '
        Me.lblMedicareTax.Location = New System.Drawing.Point(8, 72)
        Me.lblMedicareTax.Name = "lblMedicareTax"
        Me.lblMedicareTax.Size = New System.Drawing.Size(144, 24)
        Me.lblMedicareTax.TabIndex = 4
        Me.lblMedicareTax.Text = "Medicare Tax"
        Me.lblMedicareTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMedicareTax
        '
        Me.txtMedicareTax.Location = New System.Drawing.Point(160, 72)
        Me.txtMedicareTax.Name = "txtMedicareTax"
        Me.txtMedicareTax.ReadOnly = True
        Me.txtMedicareTax.Size = New System.Drawing.Size(88, 20)
        Me.txtMedicareTax.TabIndex = 5
        Me.txtMedicareTax.Text = ""
        '
        'lblStateIncomeTax
        '
        Me.lblStateIncomeTax.Location = New System.Drawing.Point(8, 96)
        Me.lblStateIncomeTax.Name = "lblStateIncomeTax"
        Me.lblStateIncomeTax.Size = New System.Drawing.Size(144, 24)
        Me.lblStateIncomeTax.TabIndex = 6
        Me.lblStateIncomeTax.Text = "State Tax"
        Me.lblStateIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStateIncomeTax
        '
        Me.txtStateIncomeTax.Location = New System.Drawing.Point(160, 96)
        Me.txtStateIncomeTax.Name = "txtStateIncomeTax"
        Me.txtStateIncomeTax.ReadOnly = True
        Me.txtStateIncomeTax.Size = New System.Drawing.Size(88, 20)
        Me.txtStateIncomeTax.TabIndex = 7
        Me.txtStateIncomeTax.Text = ""
        '
        'lblUD1
        '
        Me.lblUD1.Location = New System.Drawing.Point(8, 120)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(144, 24)
        Me.lblUD1.TabIndex = 8
        Me.lblUD1.Text = "Desc 1"
        Me.lblUD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD1Val
        '
        Me.txtUD1Val.Location = New System.Drawing.Point(160, 120)
        Me.txtUD1Val.Name = "txtUD1Val"
        Me.txtUD1Val.ReadOnly = True
        Me.txtUD1Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUD1Val.TabIndex = 9
        Me.txtUD1Val.Text = ""
        '
        'lblUD2
        '
        Me.lblUD2.Location = New System.Drawing.Point(8, 144)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(144, 24)
        Me.lblUD2.TabIndex = 10
        Me.lblUD2.Text = "Desc 2"
        Me.lblUD2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD2Val
        '
        Me.txtUD2Val.Location = New System.Drawing.Point(160, 144)
        Me.txtUD2Val.Name = "txtUD2Val"
        Me.txtUD2Val.ReadOnly = True
        Me.txtUD2Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUD2Val.TabIndex = 11
        Me.txtUD2Val.Text = ""
        '
        'lblUD3
        '
        Me.lblUD3.Location = New System.Drawing.Point(8, 168)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(144, 24)
        Me.lblUD3.TabIndex = 12
        Me.lblUD3.Text = "Desc 3"
        Me.lblUD3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD3Val
        '
        Me.txtUD3Val.Location = New System.Drawing.Point(160, 168)
        Me.txtUD3Val.Name = "txtUD3Val"
        Me.txtUD3Val.ReadOnly = True
        Me.txtUD3Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUD3Val.TabIndex = 13
        Me.txtUD3Val.Text = ""
        '
        'lblUD4
        '
        Me.lblUD4.Location = New System.Drawing.Point(8, 192)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(144, 24)
        Me.lblUD4.TabIndex = 14
        Me.lblUD4.Text = "Desc 4"
        Me.lblUD4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD4Val
        '
        Me.txtUD4Val.Location = New System.Drawing.Point(160, 192)
        Me.txtUD4Val.Name = "txtUD4Val"
        Me.txtUD4Val.ReadOnly = True
        Me.txtUD4Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUD4Val.TabIndex = 15
        Me.txtUD4Val.Text = ""
        '
        'lblUD5
        '
        Me.lblUD5.Location = New System.Drawing.Point(8, 216)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(144, 24)
        Me.lblUD5.TabIndex = 16
        Me.lblUD5.Text = "Desc 5"
        Me.lblUD5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD5Val
        '
        Me.txtUD5Val.Location = New System.Drawing.Point(160, 216)
        Me.txtUD5Val.Name = "txtUD5Val"
        Me.txtUD5Val.ReadOnly = True
        Me.txtUD5Val.Size = New System.Drawing.Size(88, 20)
        Me.txtUD5Val.TabIndex = 17
        Me.txtUD5Val.Text = ""
        '
        'lblLine2
        '
        Me.lblLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine2.Location = New System.Drawing.Point(8, 264)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(240, 1)
        Me.lblLine2.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Net Pay"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNetIncome
        '
        Me.txtNetIncome.Location = New System.Drawing.Point(160, 272)
        Me.txtNetIncome.Name = "txtNetIncome"
        Me.txtNetIncome.ReadOnly = True
        Me.txtNetIncome.Size = New System.Drawing.Size(88, 20)
        Me.txtNetIncome.TabIndex = 20
        Me.txtNetIncome.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 296)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 24)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Taxable Pay"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrossTaxableIncome
        '
        Me.txtGrossTaxableIncome.Location = New System.Drawing.Point(160, 296)
        Me.txtGrossTaxableIncome.Name = "txtGrossTaxableIncome"
        Me.txtGrossTaxableIncome.ReadOnly = True
        Me.txtGrossTaxableIncome.Size = New System.Drawing.Size(88, 20)
        Me.txtGrossTaxableIncome.TabIndex = 22
        Me.txtGrossTaxableIncome.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 320)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 24)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Medicare Taxable Pay"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrossFICATaxableIncome
        '
        Me.txtGrossFICATaxableIncome.Location = New System.Drawing.Point(160, 320)
        Me.txtGrossFICATaxableIncome.Name = "txtGrossFICATaxableIncome"
        Me.txtGrossFICATaxableIncome.ReadOnly = True
        Me.txtGrossFICATaxableIncome.Size = New System.Drawing.Size(88, 20)
        Me.txtGrossFICATaxableIncome.TabIndex = 24
        Me.txtGrossFICATaxableIncome.Text = ""
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 344)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 24)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Social Security Taxable Pay"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrossSSTaxableIncome
        '
        Me.txtGrossSSTaxableIncome.Location = New System.Drawing.Point(160, 344)
        Me.txtGrossSSTaxableIncome.Name = "txtGrossSSTaxableIncome"
        Me.txtGrossSSTaxableIncome.ReadOnly = True
        Me.txtGrossSSTaxableIncome.Size = New System.Drawing.Size(88, 20)
        Me.txtGrossSSTaxableIncome.TabIndex = 26
        Me.txtGrossSSTaxableIncome.Text = ""
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(24, 496)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(232, 40)
        Me.lblNote.TabIndex = 21
        Me.lblNote.Text = "Edit opens the chosen pay period for changes."
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(264, 496)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(40, 24)
        Me.btnFirst.TabIndex = 22
        Me.btnFirst.Text = "<<"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(304, 496)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(40, 24)
        Me.btnPrevious.TabIndex = 23
        Me.btnPrevious.Text = "<"
        '
        'lblRecord
        '
        Me.lblRecord.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecord.Location = New System.Drawing.Point(344, 496)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(80, 24)
        Me.lblRecord.TabIndex = 24
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(424, 496)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 25
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(464, 496)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 24)
        Me.btnLast.TabIndex = 26
        Me.btnLast.Text = ">>"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(528, 496)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(104, 24)
        Me.btnEdit.TabIndex = 27
        Me.btnEdit.Text = "&Edit"
        '
        'BntHome
        '
        Me.BntHome.Location = New System.Drawing.Point(320, 536)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(128, 24)
        Me.BntHome.TabIndex = 28
        Me.BntHome.Text = "&Close"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuEdit})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBacktomain})
        Me.mnuMain.Text = "&Main"
        '
        'mnuBacktomain
        '
        Me.mnuBacktomain.Index = 0
        Me.mnuBacktomain.Text = "&Back to Main"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditHistory})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditHistory
        '
        Me.mnuEditHistory.Index = 0
        Me.mnuEditHistory.Text = "&Edit History"
        '
        'frmHistory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(785, 568)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.lblTitle, Me.Label4, Me.GroupBox5, Me.lblSelectDate, Me.cboPayrollDates, Me.Label12, Me.txtDateStartPeriod, Me.Label11, Me.txtDateEndPeriod, Me.Label10, Me.txtPayperiodDesc, Me.lblSubmitDate, Me.txtDateSubmitted, Me.lblDateLastEdit, Me.txtDateLastEdit, Me.GroupBox1, Me.GroupBox4, Me.grpRates, Me.GroupBox3, Me.GroupBox2, Me.lblNote, Me.btnFirst, Me.btnPrevious, Me.lblRecord, Me.btnNext, Me.btnLast, Me.btnEdit, Me.BntHome})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Menu = Me.MainMenu1
        Me.Name = "frmHistory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll History"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.grpRates.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
