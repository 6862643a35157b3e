Partial Public Class frmManualData
    Inherits System.Windows.Forms.Form

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmManualData))
        Me.BtnEmployee = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grpRates = New System.Windows.Forms.GroupBox
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.btnFirst = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.lblRecord = New System.Windows.Forms.Label
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblUD5Symbol = New System.Windows.Forms.Label
        Me.lblUD4Symbol = New System.Windows.Forms.Label
        Me.lblUD3Symbol = New System.Windows.Forms.Label
        Me.lblUD2Symbol = New System.Windows.Forms.Label
        Me.lblUD1Symbol = New System.Windows.Forms.Label
        Me.lblIncomeTax = New System.Windows.Forms.Label
        Me.txtIncomeTax = New System.Windows.Forms.TextBox
        Me.lblStateIncomeTax = New System.Windows.Forms.Label
        Me.txtStateIncomeTax = New System.Windows.Forms.TextBox
        Me.lblMedicareTax = New System.Windows.Forms.Label
        Me.txtMedicareTax = New System.Windows.Forms.TextBox
        Me.lblSStax = New System.Windows.Forms.Label
        Me.txtSStax = New System.Windows.Forms.TextBox
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.txtUD5Val = New System.Windows.Forms.TextBox
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.txtUD4Val = New System.Windows.Forms.TextBox
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.txtUD3Val = New System.Windows.Forms.TextBox
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.txtUD2Val = New System.Windows.Forms.TextBox
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.txtUD1Val = New System.Windows.Forms.TextBox
        Me.txtNetIncome = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtGrossSSTaxableIncome = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtGrossFICATaxableIncome = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblUDPay5Symbol = New System.Windows.Forms.Label
        Me.lblUDPay4Symbol = New System.Windows.Forms.Label
        Me.lblUDPay3Symbol = New System.Windows.Forms.Label
        Me.lblUDPay2Symbol = New System.Windows.Forms.Label
        Me.lblUDPay1Symbol = New System.Windows.Forms.Label
        Me.lblPaySalary = New System.Windows.Forms.Label
        Me.txtPaySalary = New System.Windows.Forms.TextBox
        Me.lblPaySick = New System.Windows.Forms.Label
        Me.txtPaySick = New System.Windows.Forms.TextBox
        Me.lblPayVacation = New System.Windows.Forms.Label
        Me.txtPayVacation = New System.Windows.Forms.TextBox
        Me.lblPayOvertime = New System.Windows.Forms.Label
        Me.txtPayOT = New System.Windows.Forms.TextBox
        Me.lblPayRegular = New System.Windows.Forms.Label
        Me.txtPayRegular = New System.Windows.Forms.TextBox
        Me.lblUDWage5 = New System.Windows.Forms.Label
        Me.txtUDPay5Val = New System.Windows.Forms.TextBox
        Me.lblUDWage4 = New System.Windows.Forms.Label
        Me.txtUDPay4Val = New System.Windows.Forms.TextBox
        Me.lblUDWage3 = New System.Windows.Forms.Label
        Me.txtUDPay3Val = New System.Windows.Forms.TextBox
        Me.lblUDWage2 = New System.Windows.Forms.Label
        Me.txtUDPay2Val = New System.Windows.Forms.TextBox
        Me.lblUDWage1 = New System.Windows.Forms.Label
        Me.txtUDPay1Val = New System.Windows.Forms.TextBox
        Me.txtGrossIncome = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtGrossTaxableIncome = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblHrsSick = New System.Windows.Forms.Label
        Me.txtHrsSick = New System.Windows.Forms.TextBox
        Me.lblHrsVacation = New System.Windows.Forms.Label
        Me.txtHrsVacation = New System.Windows.Forms.TextBox
        Me.lblHrsOT = New System.Windows.Forms.Label
        Me.txtHrsOT = New System.Windows.Forms.TextBox
        Me.lblHrsRegular = New System.Windows.Forms.Label
        Me.txtHrsRegular = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtStateUnEmpTax = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFedUnEmpTax = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPayperiodDesc = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblDateSubmitted = New System.Windows.Forms.Label
        Me.txtDateSubmitted = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.grpControls = New System.Windows.Forms.GroupBox
        Me.dtpStartPeriod = New System.Windows.Forms.DateTimePicker
        Me.dtpEndPeriod = New System.Windows.Forms.DateTimePicker
        Me.txtStartPeriod = New System.Windows.Forms.TextBox
        Me.txtEndPeriod = New System.Windows.Forms.TextBox
        Me.lblImportant = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.grpRates.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grpControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnEmployee
        '
        Me.BtnEmployee.Location = New System.Drawing.Point(320, 512)
        Me.BtnEmployee.Name = "BtnEmployee"
        Me.BtnEmployee.Size = New System.Drawing.Size(128, 24)
        Me.BtnEmployee.TabIndex = 75
        Me.BtnEmployee.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(128, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(504, 24)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Y-T-D  Payroll Data Input"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpRates
        '
        Me.grpRates.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkSalary, Me.Label3, Me.txtOTMultiplier, Me.Label1, Me.txtPayHourly, Me.Label2, Me.txtSalaryAnnual})
        Me.grpRates.Location = New System.Drawing.Point(24, 312)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(232, 128)
        Me.grpRates.TabIndex = 15
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Pay Rate"
        '
        'chkSalary
        '
        Me.chkSalary.Location = New System.Drawing.Point(16, 24)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(200, 16)
        Me.chkSalary.TabIndex = 86
        Me.chkSalary.Text = "Salary Employee"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Overtime Multiplier"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.Location = New System.Drawing.Point(112, 96)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.Size = New System.Drawing.Size(96, 20)
        Me.txtOTMultiplier.TabIndex = 18
        Me.txtOTMultiplier.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Hourly Rate $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayHourly
        '
        Me.txtPayHourly.Location = New System.Drawing.Point(112, 72)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.Size = New System.Drawing.Size(96, 20)
        Me.txtPayHourly.TabIndex = 17
        Me.txtPayHourly.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Annual Salary $"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(112, 48)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.Size = New System.Drawing.Size(96, 20)
        Me.txtSalaryAnnual.TabIndex = 16
        Me.txtSalaryAnnual.Text = ""
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(264, 480)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(40, 24)
        Me.btnFirst.TabIndex = 71
        Me.btnFirst.Text = "<<"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(232, -49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(304, 49)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "Employee"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSSN, Me.txtSSN, Me.lblMInit, Me.txtMInit, Me.lblFname, Me.txtFName, Me.lblLname, Me.txtLname})
        Me.GroupBox1.Location = New System.Drawing.Point(24, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 128)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Information"
        '
        'lblSSN
        '
        Me.lblSSN.Location = New System.Drawing.Point(8, 96)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(100, 24)
        Me.lblSSN.TabIndex = 67
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSSN
        '
        Me.txtSSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSSN.Location = New System.Drawing.Point(120, 96)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.TabIndex = 66
        Me.txtSSN.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Location = New System.Drawing.Point(8, 72)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(100, 24)
        Me.lblMInit.TabIndex = 65
        Me.lblMInit.Text = "Middle Init"
        Me.lblMInit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMInit
        '
        Me.txtMInit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMInit.Location = New System.Drawing.Point(120, 72)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.ReadOnly = True
        Me.txtMInit.TabIndex = 64
        Me.txtMInit.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Location = New System.Drawing.Point(8, 48)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(100, 24)
        Me.lblFname.TabIndex = 63
        Me.lblFname.Text = "First Name"
        Me.lblFname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFName
        '
        Me.txtFName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFName.Location = New System.Drawing.Point(120, 48)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.ReadOnly = True
        Me.txtFName.TabIndex = 62
        Me.txtFName.Text = ""
        '
        'lblLname
        '
        Me.lblLname.Location = New System.Drawing.Point(8, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(100, 24)
        Me.lblLname.TabIndex = 61
        Me.lblLname.Text = "Last Name"
        Me.lblLname.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLname
        '
        Me.txtLname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLname.Location = New System.Drawing.Point(120, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.ReadOnly = True
        Me.txtLname.TabIndex = 60
        Me.txtLname.Text = ""
        '
        'lblRecord
        '
        Me.lblRecord.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecord.Location = New System.Drawing.Point(344, 480)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(88, 24)
        Me.lblRecord.TabIndex = 73
        Me.lblRecord.Text = "Label1"
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(464, 480)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(38, 24)
        Me.btnLast.TabIndex = 74
        Me.btnLast.Text = ">>"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(424, 480)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 73
        Me.btnNext.Text = ">"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(304, 480)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(38, 24)
        Me.btnPrevious.TabIndex = 72
        Me.btnPrevious.Text = "<"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(8, 16)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(200, 24)
        Me.btnCancel.TabIndex = 62
        Me.btnCancel.Text = "Cancel Edit"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(8, 48)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(96, 24)
        Me.btnAdd.TabIndex = 63
        Me.btnAdd.Text = "Add Record"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(112, 48)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 24)
        Me.btnDelete.TabIndex = 64
        Me.btnDelete.Text = "Delete Record"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label24, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.lblUD5Symbol, Me.lblUD4Symbol, Me.lblUD3Symbol, Me.lblUD2Symbol, Me.lblUD1Symbol, Me.lblIncomeTax, Me.txtIncomeTax, Me.lblStateIncomeTax, Me.txtStateIncomeTax, Me.lblMedicareTax, Me.txtMedicareTax, Me.lblSStax, Me.txtSStax, Me.lblUD5, Me.txtUD5Val, Me.lblUD4, Me.txtUD4Val, Me.lblUD3, Me.txtUD3Val, Me.lblUD2, Me.txtUD2Val, Me.lblUD1, Me.txtUD1Val, Me.txtNetIncome, Me.Label8, Me.lblLine2, Me.Label23, Me.Label9, Me.Label26, Me.Label25, Me.txtGrossTaxableIncome, Me.txtGrossFICATaxableIncome, Me.txtGrossSSTaxableIncome, Me.Label27, Me.Label28})
        Me.GroupBox2.Location = New System.Drawing.Point(528, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 368)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deductions"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(144, 272)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 16)
        Me.Label24.TabIndex = 133
        Me.Label24.Text = "$"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(144, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 131
        Me.Label19.Text = "$"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(144, 72)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 16)
        Me.Label20.TabIndex = 130
        Me.Label20.Text = "$"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(144, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 129
        Me.Label21.Text = "$"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(144, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 16)
        Me.Label22.TabIndex = 128
        Me.Label22.Text = "$"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD5Symbol
        '
        Me.lblUD5Symbol.Location = New System.Drawing.Point(144, 216)
        Me.lblUD5Symbol.Name = "lblUD5Symbol"
        Me.lblUD5Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD5Symbol.TabIndex = 127
        Me.lblUD5Symbol.Text = "$"
        Me.lblUD5Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD4Symbol
        '
        Me.lblUD4Symbol.Location = New System.Drawing.Point(144, 192)
        Me.lblUD4Symbol.Name = "lblUD4Symbol"
        Me.lblUD4Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD4Symbol.TabIndex = 126
        Me.lblUD4Symbol.Text = "$"
        Me.lblUD4Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD3Symbol
        '
        Me.lblUD3Symbol.Location = New System.Drawing.Point(144, 168)
        Me.lblUD3Symbol.Name = "lblUD3Symbol"
        Me.lblUD3Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD3Symbol.TabIndex = 125
        Me.lblUD3Symbol.Text = "$"
        Me.lblUD3Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD2Symbol
        '
        Me.lblUD2Symbol.Location = New System.Drawing.Point(144, 144)
        Me.lblUD2Symbol.Name = "lblUD2Symbol"
        Me.lblUD2Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD2Symbol.TabIndex = 124
        Me.lblUD2Symbol.Text = "$"
        Me.lblUD2Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD1Symbol
        '
        Me.lblUD1Symbol.Location = New System.Drawing.Point(144, 120)
        Me.lblUD1Symbol.Name = "lblUD1Symbol"
        Me.lblUD1Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD1Symbol.TabIndex = 123
        Me.lblUD1Symbol.Text = "$"
        Me.lblUD1Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIncomeTax
        '
        Me.lblIncomeTax.Location = New System.Drawing.Point(8, 23)
        Me.lblIncomeTax.Name = "lblIncomeTax"
        Me.lblIncomeTax.Size = New System.Drawing.Size(128, 17)
        Me.lblIncomeTax.TabIndex = 83
        Me.lblIncomeTax.Text = "Income Tax"
        Me.lblIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.Location = New System.Drawing.Point(160, 21)
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.Size = New System.Drawing.Size(72, 20)
        Me.txtIncomeTax.TabIndex = 41
        Me.txtIncomeTax.Text = ""
        '
        'lblStateIncomeTax
        '
        Me.lblStateIncomeTax.Location = New System.Drawing.Point(8, 95)
        Me.lblStateIncomeTax.Name = "lblStateIncomeTax"
        Me.lblStateIncomeTax.Size = New System.Drawing.Size(128, 17)
        Me.lblStateIncomeTax.TabIndex = 81
        Me.lblStateIncomeTax.Text = "State Tax"
        Me.lblStateIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStateIncomeTax
        '
        Me.txtStateIncomeTax.Location = New System.Drawing.Point(160, 91)
        Me.txtStateIncomeTax.Name = "txtStateIncomeTax"
        Me.txtStateIncomeTax.Size = New System.Drawing.Size(72, 20)
        Me.txtStateIncomeTax.TabIndex = 44
        Me.txtStateIncomeTax.Text = ""
        '
        'lblMedicareTax
        '
        Me.lblMedicareTax.Location = New System.Drawing.Point(8, 71)
        Me.lblMedicareTax.Name = "lblMedicareTax"
        Me.lblMedicareTax.Size = New System.Drawing.Size(128, 17)
        Me.lblMedicareTax.TabIndex = 79
        Me.lblMedicareTax.Text = "Medicare Tax"
        Me.lblMedicareTax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMedicareTax
        '
        Me.txtMedicareTax.Location = New System.Drawing.Point(160, 67)
        Me.txtMedicareTax.Name = "txtMedicareTax"
        Me.txtMedicareTax.Size = New System.Drawing.Size(72, 20)
        Me.txtMedicareTax.TabIndex = 43
        Me.txtMedicareTax.Text = ""
        '
        'lblSStax
        '
        Me.lblSStax.Location = New System.Drawing.Point(8, 47)
        Me.lblSStax.Name = "lblSStax"
        Me.lblSStax.Size = New System.Drawing.Size(128, 17)
        Me.lblSStax.TabIndex = 77
        Me.lblSStax.Text = "Social Security Tax"
        Me.lblSStax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSStax
        '
        Me.txtSStax.Location = New System.Drawing.Point(160, 43)
        Me.txtSStax.Name = "txtSStax"
        Me.txtSStax.Size = New System.Drawing.Size(72, 20)
        Me.txtSStax.TabIndex = 42
        Me.txtSStax.Text = ""
        '
        'lblUD5
        '
        Me.lblUD5.Location = New System.Drawing.Point(8, 214)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(128, 18)
        Me.lblUD5.TabIndex = 65
        Me.lblUD5.Text = "Desc 5"
        Me.lblUD5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD5Val
        '
        Me.txtUD5Val.Location = New System.Drawing.Point(160, 211)
        Me.txtUD5Val.Name = "txtUD5Val"
        Me.txtUD5Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUD5Val.TabIndex = 49
        Me.txtUD5Val.Text = ""
        '
        'lblUD4
        '
        Me.lblUD4.Location = New System.Drawing.Point(8, 190)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(128, 18)
        Me.lblUD4.TabIndex = 63
        Me.lblUD4.Text = "Desc 4"
        Me.lblUD4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD4Val
        '
        Me.txtUD4Val.Location = New System.Drawing.Point(160, 187)
        Me.txtUD4Val.Name = "txtUD4Val"
        Me.txtUD4Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUD4Val.TabIndex = 48
        Me.txtUD4Val.Text = ""
        '
        'lblUD3
        '
        Me.lblUD3.Location = New System.Drawing.Point(8, 166)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(128, 18)
        Me.lblUD3.TabIndex = 61
        Me.lblUD3.Text = "Desc 3"
        Me.lblUD3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD3Val
        '
        Me.txtUD3Val.Location = New System.Drawing.Point(160, 163)
        Me.txtUD3Val.Name = "txtUD3Val"
        Me.txtUD3Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUD3Val.TabIndex = 47
        Me.txtUD3Val.Text = ""
        '
        'lblUD2
        '
        Me.lblUD2.Location = New System.Drawing.Point(8, 142)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(128, 18)
        Me.lblUD2.TabIndex = 59
        Me.lblUD2.Text = "Desc 2"
        Me.lblUD2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD2Val
        '
        Me.txtUD2Val.Location = New System.Drawing.Point(160, 139)
        Me.txtUD2Val.Name = "txtUD2Val"
        Me.txtUD2Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUD2Val.TabIndex = 46
        Me.txtUD2Val.Text = ""
        '
        'lblUD1
        '
        Me.lblUD1.Location = New System.Drawing.Point(8, 118)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(128, 18)
        Me.lblUD1.TabIndex = 57
        Me.lblUD1.Text = "Desc 1"
        Me.lblUD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUD1Val
        '
        Me.txtUD1Val.Location = New System.Drawing.Point(160, 115)
        Me.txtUD1Val.Name = "txtUD1Val"
        Me.txtUD1Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUD1Val.TabIndex = 45
        Me.txtUD1Val.Text = ""
        '
        'txtNetIncome
        '
        Me.txtNetIncome.Location = New System.Drawing.Point(160, 272)
        Me.txtNetIncome.Name = "txtNetIncome"
        Me.txtNetIncome.ReadOnly = True
        Me.txtNetIncome.Size = New System.Drawing.Size(72, 20)
        Me.txtNetIncome.TabIndex = 50
        Me.txtNetIncome.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 24)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "Net Pay"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLine2
        '
        Me.lblLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine2.Location = New System.Drawing.Point(8, 264)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(224, 1)
        Me.lblLine2.TabIndex = 101
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label30, Me.Label29, Me.Label18, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblUDPay5Symbol, Me.lblUDPay4Symbol, Me.lblUDPay3Symbol, Me.lblUDPay2Symbol, Me.lblUDPay1Symbol, Me.lblPaySalary, Me.txtPaySalary, Me.lblPaySick, Me.txtPaySick, Me.lblPayVacation, Me.txtPayVacation, Me.lblPayOvertime, Me.txtPayOT, Me.lblPayRegular, Me.txtPayRegular, Me.lblUDWage5, Me.txtUDPay5Val, Me.lblUDWage4, Me.txtUDPay4Val, Me.lblUDWage3, Me.txtUDPay3Val, Me.lblUDWage2, Me.txtUDPay2Val, Me.lblUDWage1, Me.txtUDPay1Val, Me.txtGrossIncome, Me.Label7, Me.lblLine1, Me.Label6, Me.Label5, Me.txtFedUnEmpTax, Me.txtStateUnEmpTax})
        Me.GroupBox3.Location = New System.Drawing.Point(264, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 368)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Earnings"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(144, 344)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 16)
        Me.Label27.TabIndex = 145
        Me.Label27.Text = "$"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGrossSSTaxableIncome
        '
        Me.txtGrossSSTaxableIncome.Location = New System.Drawing.Point(160, 344)
        Me.txtGrossSSTaxableIncome.Name = "txtGrossSSTaxableIncome"
        Me.txtGrossSSTaxableIncome.Size = New System.Drawing.Size(72, 20)
        Me.txtGrossSSTaxableIncome.TabIndex = 53
        Me.txtGrossSSTaxableIncome.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 344)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 16)
        Me.Label28.TabIndex = 144
        Me.Label28.Text = "Social Security Taxable Pay"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(144, 320)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 16)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "$"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGrossFICATaxableIncome
        '
        Me.txtGrossFICATaxableIncome.Location = New System.Drawing.Point(160, 320)
        Me.txtGrossFICATaxableIncome.Name = "txtGrossFICATaxableIncome"
        Me.txtGrossFICATaxableIncome.Size = New System.Drawing.Size(72, 20)
        Me.txtGrossFICATaxableIncome.TabIndex = 52
        Me.txtGrossFICATaxableIncome.Text = ""
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(136, 16)
        Me.Label26.TabIndex = 141
        Me.Label26.Text = "Medicare Taxable Pay"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(144, 296)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 16)
        Me.Label23.TabIndex = 139
        Me.Label23.Text = "$"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(144, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 138
        Me.Label18.Text = "$"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(144, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 16)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "$"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(144, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 136
        Me.Label14.Text = "$"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(144, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 135
        Me.Label15.Text = "$"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(144, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 134
        Me.Label16.Text = "$"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(144, 24)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "$"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay5Symbol
        '
        Me.lblUDPay5Symbol.Location = New System.Drawing.Point(144, 240)
        Me.lblUDPay5Symbol.Name = "lblUDPay5Symbol"
        Me.lblUDPay5Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay5Symbol.TabIndex = 132
        Me.lblUDPay5Symbol.Text = "$"
        Me.lblUDPay5Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay4Symbol
        '
        Me.lblUDPay4Symbol.Location = New System.Drawing.Point(144, 216)
        Me.lblUDPay4Symbol.Name = "lblUDPay4Symbol"
        Me.lblUDPay4Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay4Symbol.TabIndex = 131
        Me.lblUDPay4Symbol.Text = "$"
        Me.lblUDPay4Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay3Symbol
        '
        Me.lblUDPay3Symbol.Location = New System.Drawing.Point(144, 192)
        Me.lblUDPay3Symbol.Name = "lblUDPay3Symbol"
        Me.lblUDPay3Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay3Symbol.TabIndex = 130
        Me.lblUDPay3Symbol.Text = "$"
        Me.lblUDPay3Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay2Symbol
        '
        Me.lblUDPay2Symbol.Location = New System.Drawing.Point(144, 168)
        Me.lblUDPay2Symbol.Name = "lblUDPay2Symbol"
        Me.lblUDPay2Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay2Symbol.TabIndex = 129
        Me.lblUDPay2Symbol.Text = "$"
        Me.lblUDPay2Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay1Symbol
        '
        Me.lblUDPay1Symbol.Location = New System.Drawing.Point(144, 144)
        Me.lblUDPay1Symbol.Name = "lblUDPay1Symbol"
        Me.lblUDPay1Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay1Symbol.TabIndex = 128
        Me.lblUDPay1Symbol.Text = "$"
        Me.lblUDPay1Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPaySalary
        '
        Me.lblPaySalary.Location = New System.Drawing.Point(8, 24)
        Me.lblPaySalary.Name = "lblPaySalary"
        Me.lblPaySalary.Size = New System.Drawing.Size(128, 24)
        Me.lblPaySalary.TabIndex = 75
        Me.lblPaySalary.Text = "Salary"
        Me.lblPaySalary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPaySalary
        '
        Me.txtPaySalary.Location = New System.Drawing.Point(160, 19)
        Me.txtPaySalary.Name = "txtPaySalary"
        Me.txtPaySalary.Size = New System.Drawing.Size(72, 20)
        Me.txtPaySalary.TabIndex = 21
        Me.txtPaySalary.Text = ""
        '
        'lblPaySick
        '
        Me.lblPaySick.Location = New System.Drawing.Point(8, 120)
        Me.lblPaySick.Name = "lblPaySick"
        Me.lblPaySick.Size = New System.Drawing.Size(128, 24)
        Me.lblPaySick.TabIndex = 73
        Me.lblPaySick.Text = "Sick"
        Me.lblPaySick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPaySick
        '
        Me.txtPaySick.Location = New System.Drawing.Point(160, 116)
        Me.txtPaySick.Name = "txtPaySick"
        Me.txtPaySick.Size = New System.Drawing.Size(72, 20)
        Me.txtPaySick.TabIndex = 25
        Me.txtPaySick.Text = ""
        '
        'lblPayVacation
        '
        Me.lblPayVacation.Location = New System.Drawing.Point(8, 96)
        Me.lblPayVacation.Name = "lblPayVacation"
        Me.lblPayVacation.Size = New System.Drawing.Size(128, 24)
        Me.lblPayVacation.TabIndex = 71
        Me.lblPayVacation.Text = "Vacation"
        Me.lblPayVacation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayVacation
        '
        Me.txtPayVacation.Location = New System.Drawing.Point(160, 91)
        Me.txtPayVacation.Name = "txtPayVacation"
        Me.txtPayVacation.Size = New System.Drawing.Size(72, 20)
        Me.txtPayVacation.TabIndex = 24
        Me.txtPayVacation.Text = ""
        '
        'lblPayOvertime
        '
        Me.lblPayOvertime.Location = New System.Drawing.Point(8, 72)
        Me.lblPayOvertime.Name = "lblPayOvertime"
        Me.lblPayOvertime.Size = New System.Drawing.Size(128, 24)
        Me.lblPayOvertime.TabIndex = 69
        Me.lblPayOvertime.Text = "Overtime"
        Me.lblPayOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayOT
        '
        Me.txtPayOT.Location = New System.Drawing.Point(160, 67)
        Me.txtPayOT.Name = "txtPayOT"
        Me.txtPayOT.Size = New System.Drawing.Size(72, 20)
        Me.txtPayOT.TabIndex = 23
        Me.txtPayOT.Text = ""
        '
        'lblPayRegular
        '
        Me.lblPayRegular.Location = New System.Drawing.Point(8, 48)
        Me.lblPayRegular.Name = "lblPayRegular"
        Me.lblPayRegular.Size = New System.Drawing.Size(128, 24)
        Me.lblPayRegular.TabIndex = 67
        Me.lblPayRegular.Text = "Regular"
        Me.lblPayRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayRegular
        '
        Me.txtPayRegular.Location = New System.Drawing.Point(160, 43)
        Me.txtPayRegular.Name = "txtPayRegular"
        Me.txtPayRegular.Size = New System.Drawing.Size(72, 20)
        Me.txtPayRegular.TabIndex = 22
        Me.txtPayRegular.Text = ""
        '
        'lblUDWage5
        '
        Me.lblUDWage5.Location = New System.Drawing.Point(8, 240)
        Me.lblUDWage5.Name = "lblUDWage5"
        Me.lblUDWage5.Size = New System.Drawing.Size(136, 24)
        Me.lblUDWage5.TabIndex = 65
        Me.lblUDWage5.Text = "Desc 5"
        Me.lblUDWage5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay5Val
        '
        Me.txtUDPay5Val.Location = New System.Drawing.Point(160, 236)
        Me.txtUDPay5Val.Name = "txtUDPay5Val"
        Me.txtUDPay5Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUDPay5Val.TabIndex = 30
        Me.txtUDPay5Val.Text = ""
        '
        'lblUDWage4
        '
        Me.lblUDWage4.Location = New System.Drawing.Point(8, 216)
        Me.lblUDWage4.Name = "lblUDWage4"
        Me.lblUDWage4.Size = New System.Drawing.Size(136, 24)
        Me.lblUDWage4.TabIndex = 63
        Me.lblUDWage4.Text = "Desc 4"
        Me.lblUDWage4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay4Val
        '
        Me.txtUDPay4Val.Location = New System.Drawing.Point(160, 212)
        Me.txtUDPay4Val.Name = "txtUDPay4Val"
        Me.txtUDPay4Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUDPay4Val.TabIndex = 29
        Me.txtUDPay4Val.Text = ""
        '
        'lblUDWage3
        '
        Me.lblUDWage3.Location = New System.Drawing.Point(8, 192)
        Me.lblUDWage3.Name = "lblUDWage3"
        Me.lblUDWage3.Size = New System.Drawing.Size(136, 24)
        Me.lblUDWage3.TabIndex = 61
        Me.lblUDWage3.Text = "Desc 3"
        Me.lblUDWage3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay3Val
        '
        Me.txtUDPay3Val.Location = New System.Drawing.Point(160, 188)
        Me.txtUDPay3Val.Name = "txtUDPay3Val"
        Me.txtUDPay3Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUDPay3Val.TabIndex = 28
        Me.txtUDPay3Val.Text = ""
        '
        'lblUDWage2
        '
        Me.lblUDWage2.Location = New System.Drawing.Point(8, 168)
        Me.lblUDWage2.Name = "lblUDWage2"
        Me.lblUDWage2.Size = New System.Drawing.Size(136, 24)
        Me.lblUDWage2.TabIndex = 59
        Me.lblUDWage2.Text = "Desc 2"
        Me.lblUDWage2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay2Val
        '
        Me.txtUDPay2Val.Location = New System.Drawing.Point(160, 164)
        Me.txtUDPay2Val.Name = "txtUDPay2Val"
        Me.txtUDPay2Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUDPay2Val.TabIndex = 27
        Me.txtUDPay2Val.Text = ""
        '
        'lblUDWage1
        '
        Me.lblUDWage1.Location = New System.Drawing.Point(8, 144)
        Me.lblUDWage1.Name = "lblUDWage1"
        Me.lblUDWage1.Size = New System.Drawing.Size(136, 24)
        Me.lblUDWage1.TabIndex = 57
        Me.lblUDWage1.Text = "Desc 1"
        Me.lblUDWage1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUDPay1Val
        '
        Me.txtUDPay1Val.Location = New System.Drawing.Point(160, 140)
        Me.txtUDPay1Val.Name = "txtUDPay1Val"
        Me.txtUDPay1Val.Size = New System.Drawing.Size(72, 20)
        Me.txtUDPay1Val.TabIndex = 26
        Me.txtUDPay1Val.Text = ""
        '
        'txtGrossIncome
        '
        Me.txtGrossIncome.Location = New System.Drawing.Point(160, 272)
        Me.txtGrossIncome.Name = "txtGrossIncome"
        Me.txtGrossIncome.ReadOnly = True
        Me.txtGrossIncome.Size = New System.Drawing.Size(72, 20)
        Me.txtGrossIncome.TabIndex = 31
        Me.txtGrossIncome.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Gross Pay"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrossTaxableIncome
        '
        Me.txtGrossTaxableIncome.Location = New System.Drawing.Point(160, 296)
        Me.txtGrossTaxableIncome.Name = "txtGrossTaxableIncome"
        Me.txtGrossTaxableIncome.Size = New System.Drawing.Size(72, 20)
        Me.txtGrossTaxableIncome.TabIndex = 51
        Me.txtGrossTaxableIncome.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 296)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 16)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Taxable Pay"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLine1
        '
        Me.lblLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine1.Location = New System.Drawing.Point(8, 264)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(224, 1)
        Me.lblLine1.TabIndex = 100
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHrsSick, Me.txtHrsSick, Me.lblHrsVacation, Me.txtHrsVacation, Me.lblHrsOT, Me.txtHrsOT, Me.lblHrsRegular, Me.txtHrsRegular})
        Me.GroupBox4.Location = New System.Drawing.Point(24, 184)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(232, 128)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Hours"
        '
        'lblHrsSick
        '
        Me.lblHrsSick.Location = New System.Drawing.Point(8, 96)
        Me.lblHrsSick.Name = "lblHrsSick"
        Me.lblHrsSick.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsSick.TabIndex = 63
        Me.lblHrsSick.Text = "Sick"
        Me.lblHrsSick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsSick
        '
        Me.txtHrsSick.Location = New System.Drawing.Point(120, 96)
        Me.txtHrsSick.Name = "txtHrsSick"
        Me.txtHrsSick.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsSick.TabIndex = 14
        Me.txtHrsSick.Text = ""
        '
        'lblHrsVacation
        '
        Me.lblHrsVacation.Location = New System.Drawing.Point(8, 72)
        Me.lblHrsVacation.Name = "lblHrsVacation"
        Me.lblHrsVacation.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsVacation.TabIndex = 61
        Me.lblHrsVacation.Text = "Vacation"
        Me.lblHrsVacation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsVacation
        '
        Me.txtHrsVacation.Location = New System.Drawing.Point(120, 72)
        Me.txtHrsVacation.Name = "txtHrsVacation"
        Me.txtHrsVacation.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsVacation.TabIndex = 13
        Me.txtHrsVacation.Text = ""
        '
        'lblHrsOT
        '
        Me.lblHrsOT.Location = New System.Drawing.Point(8, 48)
        Me.lblHrsOT.Name = "lblHrsOT"
        Me.lblHrsOT.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsOT.TabIndex = 59
        Me.lblHrsOT.Text = "Overtime"
        Me.lblHrsOT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsOT
        '
        Me.txtHrsOT.Location = New System.Drawing.Point(120, 48)
        Me.txtHrsOT.Name = "txtHrsOT"
        Me.txtHrsOT.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsOT.TabIndex = 12
        Me.txtHrsOT.Text = ""
        '
        'lblHrsRegular
        '
        Me.lblHrsRegular.Location = New System.Drawing.Point(8, 24)
        Me.lblHrsRegular.Name = "lblHrsRegular"
        Me.lblHrsRegular.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsRegular.TabIndex = 57
        Me.lblHrsRegular.Text = "Regular"
        Me.lblHrsRegular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHrsRegular
        '
        Me.txtHrsRegular.Location = New System.Drawing.Point(120, 24)
        Me.txtHrsRegular.Name = "txtHrsRegular"
        Me.txtHrsRegular.Size = New System.Drawing.Size(56, 20)
        Me.txtHrsRegular.TabIndex = 11
        Me.txtHrsRegular.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 328)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 24)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "SUTA"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStateUnEmpTax
        '
        Me.txtStateUnEmpTax.Location = New System.Drawing.Point(160, 328)
        Me.txtStateUnEmpTax.Name = "txtStateUnEmpTax"
        Me.txtStateUnEmpTax.Size = New System.Drawing.Size(72, 20)
        Me.txtStateUnEmpTax.TabIndex = 33
        Me.txtStateUnEmpTax.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 304)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "FUTA"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFedUnEmpTax
        '
        Me.txtFedUnEmpTax.Location = New System.Drawing.Point(160, 304)
        Me.txtFedUnEmpTax.Name = "txtFedUnEmpTax"
        Me.txtFedUnEmpTax.Size = New System.Drawing.Size(72, 20)
        Me.txtFedUnEmpTax.TabIndex = 32
        Me.txtFedUnEmpTax.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(528, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 96
        Me.Label10.Text = "Payroll Period"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayperiodDesc
        '
        Me.txtPayperiodDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPayperiodDesc.Location = New System.Drawing.Point(624, 56)
        Me.txtPayperiodDesc.Name = "txtPayperiodDesc"
        Me.txtPayperiodDesc.ReadOnly = True
        Me.txtPayperiodDesc.Size = New System.Drawing.Size(136, 20)
        Me.txtPayperiodDesc.TabIndex = 3
        Me.txtPayperiodDesc.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(272, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 16)
        Me.Label11.TabIndex = 94
        Me.Label11.Text = "End date"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(272, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 16)
        Me.Label12.TabIndex = 92
        Me.Label12.Text = "Start Date"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDateSubmitted
        '
        Me.lblDateSubmitted.Enabled = False
        Me.lblDateSubmitted.Location = New System.Drawing.Point(528, 80)
        Me.lblDateSubmitted.Name = "lblDateSubmitted"
        Me.lblDateSubmitted.Size = New System.Drawing.Size(88, 24)
        Me.lblDateSubmitted.TabIndex = 98
        Me.lblDateSubmitted.Text = "Date Submitted"
        Me.lblDateSubmitted.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDateSubmitted
        '
        Me.txtDateSubmitted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDateSubmitted.Location = New System.Drawing.Point(624, 80)
        Me.txtDateSubmitted.Name = "txtDateSubmitted"
        Me.txtDateSubmitted.ReadOnly = True
        Me.txtDateSubmitted.Size = New System.Drawing.Size(136, 20)
        Me.txtDateSubmitted.TabIndex = 97
        Me.txtDateSubmitted.Text = ""
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.DataMember = Nothing
        '
        'grpControls
        '
        Me.grpControls.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCancel, Me.btnAdd, Me.btnDelete})
        Me.grpControls.Location = New System.Drawing.Point(24, 440)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(216, 96)
        Me.grpControls.TabIndex = 60
        Me.grpControls.TabStop = False
        '
        'dtpStartPeriod
        '
        Me.dtpStartPeriod.CustomFormat = ""
        Me.dtpStartPeriod.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStartPeriod.Location = New System.Drawing.Point(480, 56)
        Me.dtpStartPeriod.Name = "dtpStartPeriod"
        Me.dtpStartPeriod.Size = New System.Drawing.Size(24, 20)
        Me.dtpStartPeriod.TabIndex = 1
        '
        'dtpEndPeriod
        '
        Me.dtpEndPeriod.CustomFormat = ""
        Me.dtpEndPeriod.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEndPeriod.Location = New System.Drawing.Point(480, 80)
        Me.dtpEndPeriod.Name = "dtpEndPeriod"
        Me.dtpEndPeriod.Size = New System.Drawing.Size(24, 20)
        Me.dtpEndPeriod.TabIndex = 2
        '
        'txtStartPeriod
        '
        Me.txtStartPeriod.Location = New System.Drawing.Point(400, 56)
        Me.txtStartPeriod.Name = "txtStartPeriod"
        Me.txtStartPeriod.Size = New System.Drawing.Size(80, 20)
        Me.txtStartPeriod.TabIndex = 99
        Me.txtStartPeriod.Text = ""
        '
        'txtEndPeriod
        '
        Me.txtEndPeriod.Location = New System.Drawing.Point(400, 80)
        Me.txtEndPeriod.Name = "txtEndPeriod"
        Me.txtEndPeriod.Size = New System.Drawing.Size(80, 20)
        Me.txtEndPeriod.TabIndex = 100
        Me.txtEndPeriod.Text = ""
        '
        'lblImportant
        '
        Me.lblImportant.Location = New System.Drawing.Point(48, 32)
        Me.lblImportant.Name = "lblImportant"
        Me.lblImportant.Size = New System.Drawing.Size(680, 16)
        Me.lblImportant.TabIndex = 143
        Me.lblImportant.Text = "Please note:, data added on this form will be included in summary reports and cal" & _
            "culations. Please enter data as accuratly as possible."
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(144, 304)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 16)
        Me.Label29.TabIndex = 139
        Me.Label29.Text = "$"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(144, 328)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 140
        Me.Label30.Text = "$"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmManualData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(785, 544)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblImportant, Me.txtStartPeriod, Me.dtpEndPeriod, Me.dtpStartPeriod, Me.grpControls, Me.lblDateSubmitted, Me.txtDateSubmitted, Me.Label10, Me.txtPayperiodDesc, Me.Label11, Me.Label12, Me.GroupBox4, Me.GroupBox3, Me.GroupBox2, Me.lblRecord, Me.btnLast, Me.btnNext, Me.btnPrevious, Me.grpRates, Me.btnFirst, Me.Label4, Me.GroupBox1, Me.BtnEmployee, Me.lblTitle, Me.txtEndPeriod})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmManualData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Y-T-D Payroll Data"
        Me.grpRates.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.grpControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnEmployee As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpRates, GroupBox1, GroupBox2, GroupBox3, GroupBox4, grpControls As System.Windows.Forms.GroupBox
    Friend WithEvents Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12, Label13, Label14, Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16, Label17, Label18, Label19, Label20, Label21, Label22, Label23, Label24, Label25, Label26, Label27, Label28, Label29, Label30 As System.Windows.Forms.Label
    Friend WithEvents lblSSN, lblMInit, lblFname, lblLname, lblLine1, lblLine2, lblDateSubmitted, lblImportant As System.Windows.Forms.Label
    Friend WithEvents lblIncomeTax, lblStateIncomeTax, lblMedicareTax, lblSStax, lblHrsRegular, lblHrsOT, lblHrsVacation, lblHrsSick As System.Windows.Forms.Label
    Friend WithEvents lblPaySalary, lblPayRegular, lblPayOvertime, lblPayVacation, lblPaySick As System.Windows.Forms.Label
    Friend WithEvents lblUD1, lblUD2, lblUD3, lblUD4, lblUD5, lblUD1Symbol, lblUD2Symbol, lblUD3Symbol, lblUD4Symbol, lblUD5Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDWage1, lblUDWage2, lblUDWage3, lblUDWage4, lblUDWage5, lblUDPay1Symbol, lblUDPay2Symbol, lblUDPay3Symbol, lblUDPay4Symbol, lblUDPay5Symbol As System.Windows.Forms.Label

End Class
