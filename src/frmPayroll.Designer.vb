Partial Class frmPayroll
    Inherits System.Windows.Forms.Form
    Friend WithEvents txtUD3Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD2 As System.Windows.Forms.Label
    Friend WithEvents txtUD2Input As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblUD1 As System.Windows.Forms.Label
    Friend WithEvents txtUD1Input As System.Windows.Forms.TextBox
    Friend WithEvents lblSStax As System.Windows.Forms.Label
    Friend WithEvents lblUD5Symbol As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMedicareTax As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDateEndPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblUD4Symbol As System.Windows.Forms.Label
    Friend WithEvents txtDateStartPeriod As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblMedicareTax As System.Windows.Forms.Label
    Friend WithEvents txtGrossIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblUD3Symbol As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtGrossTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsSick As System.Windows.Forms.Label
    Friend WithEvents txtStateIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsSick As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsVacation As System.Windows.Forms.Label
    Friend WithEvents txtHrsVacation As System.Windows.Forms.TextBox
    Friend WithEvents lblUD2Symbol As System.Windows.Forms.Label
    Friend WithEvents lblHrsOT As System.Windows.Forms.Label
    Friend WithEvents txtHrsOT As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsRegular As System.Windows.Forms.Label
    Friend WithEvents lblStateIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtHrsRegular As System.Windows.Forms.TextBox
    Friend WithEvents lblPaySalary As System.Windows.Forms.Label
    Friend WithEvents lblUD1Symbol As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPaySalary As System.Windows.Forms.TextBox
    Friend WithEvents lblPaySick As System.Windows.Forms.Label
    Friend WithEvents txtPaySick As System.Windows.Forms.TextBox
    Friend WithEvents txtIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPayVacation As System.Windows.Forms.Label
    Friend WithEvents txtPayVacation As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblPayOvertime As System.Windows.Forms.Label
    Friend WithEvents txtPayOT As System.Windows.Forms.TextBox
    Friend WithEvents lblPayRegular As System.Windows.Forms.Label
    Friend WithEvents lblIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents txtPayRegular As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage5 As System.Windows.Forms.Label
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay5Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay1Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage4 As System.Windows.Forms.Label
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents txtUDPay4Val As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblUDWage3 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuBackToMain = New System.Windows.Forms.MenuItem
        Me.mnuSubmit = New System.Windows.Forms.MenuItem
        Me.mnuSubmitPayroll = New System.Windows.Forms.MenuItem
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.lblTitle = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblDateSelected = New System.Windows.Forms.Label
        Me.cboDateSelected = New System.Windows.Forms.ComboBox
        Me.lblEmployees = New System.Windows.Forms.Label
        Me.cboEmployees = New System.Windows.Forms.ComboBox
        Me.btnLoadEmployee = New System.Windows.Forms.Button
        Me.btnSubmitPayroll = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPayperiodDesc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDateStartPeriod = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDateEndPeriod = New System.Windows.Forms.TextBox
        Me.grpWages = New System.Windows.Forms.GroupBox
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblHrs = New System.Windows.Forms.Label
        Me.lblHrsRegular = New System.Windows.Forms.Label
        Me.txtHrsRegular = New System.Windows.Forms.TextBox
        Me.lblHrsOT = New System.Windows.Forms.Label
        Me.txtHrsOT = New System.Windows.Forms.TextBox
        Me.lblHrsVacation = New System.Windows.Forms.Label
        Me.txtHrsVacation = New System.Windows.Forms.TextBox
        Me.lblHrsSick = New System.Windows.Forms.Label
        Me.txtHrsSick = New System.Windows.Forms.TextBox
        Me.lblPay = New System.Windows.Forms.Label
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
        Me.grpUDInputs = New System.Windows.Forms.GroupBox
        Me.lblUDInput1 = New System.Windows.Forms.Label
        Me.txtUD1Input = New System.Windows.Forms.TextBox
        Me.lblUDInput2 = New System.Windows.Forms.Label
        Me.txtUD2Input = New System.Windows.Forms.TextBox
        Me.lblUDInput3 = New System.Windows.Forms.Label
        Me.txtUD3Input = New System.Windows.Forms.TextBox
        Me.lblUDInput4 = New System.Windows.Forms.Label
        Me.txtUD4Input = New System.Windows.Forms.TextBox
        Me.lblUDInput5 = New System.Windows.Forms.Label
        Me.txtUD5Input = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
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
        Me.lblUDWage1A = New System.Windows.Forms.Label
        Me.lblUDPay1Symbol = New System.Windows.Forms.Label
        Me.txtUDPay1ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage2A = New System.Windows.Forms.Label
        Me.lblUDPay2Symbol = New System.Windows.Forms.Label
        Me.txtUDPay2ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage3A = New System.Windows.Forms.Label
        Me.lblUDPay3Symbol = New System.Windows.Forms.Label
        Me.txtUDPay3ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage4A = New System.Windows.Forms.Label
        Me.lblUDPay4Symbol = New System.Windows.Forms.Label
        Me.txtUDPay4ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage5A = New System.Windows.Forms.Label
        Me.lblUDPay5Symbol = New System.Windows.Forms.Label
        Me.txtUDPay5ValA = New System.Windows.Forms.TextBox
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtGrossIncome = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtGrossTaxableIncome = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtGrossFICATaxableIncome = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblIncomeTax = New System.Windows.Forms.Label
        Me.txtIncomeTax = New System.Windows.Forms.TextBox
        Me.lblSStax = New System.Windows.Forms.Label
        Me.txtSStax = New System.Windows.Forms.TextBox
        Me.lblMedicareTax = New System.Windows.Forms.Label
        Me.txtMedicareTax = New System.Windows.Forms.TextBox
        Me.lblStateIncomeTax = New System.Windows.Forms.Label
        Me.txtStateIncomeTax = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.lblUD1Symbol = New System.Windows.Forms.Label
        Me.txtUD1Val = New System.Windows.Forms.TextBox
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.lblUD2Symbol = New System.Windows.Forms.Label
        Me.txtUD2Val = New System.Windows.Forms.TextBox
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.lblUD3Symbol = New System.Windows.Forms.Label
        Me.txtUD3Val = New System.Windows.Forms.TextBox
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.lblUD4Symbol = New System.Windows.Forms.Label
        Me.txtUD4Val = New System.Windows.Forms.TextBox
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.lblUD5Symbol = New System.Windows.Forms.Label
        Me.txtUD5Val = New System.Windows.Forms.TextBox
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtNetIncome = New System.Windows.Forms.TextBox
        Me.grpControls = New System.Windows.Forms.GroupBox
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.lblRecord = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.lblSelectEmployee = New System.Windows.Forms.Label
        Me.cboEmployeeSelect = New System.Windows.Forms.ComboBox
        Me.btnHome = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnDeleteAll = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpWages.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpUDInputs.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.grpControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuSubmit})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackToMain})
        Me.mnuMain.Text = "&Main"
        '
        'mnuBackToMain
        '
        Me.mnuBackToMain.Index = 0
        Me.mnuBackToMain.Text = "&Back to Main"
        '
        'mnuSubmit
        '
        Me.mnuSubmit.Index = 1
        Me.mnuSubmit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSubmitPayroll})
        Me.mnuSubmit.Text = "&Submit"
        '
        'mnuSubmitPayroll
        '
        Me.mnuSubmitPayroll.Index = 0
        Me.mnuSubmitPayroll.Text = "Submit &Payroll"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(360, 24)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Payroll Data Input"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(664, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 32)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDateSelected, Me.cboDateSelected, Me.lblEmployees, Me.cboEmployees, Me.btnLoadEmployee, Me.btnSubmitPayroll})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 36)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(704, 52)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.Text = "Payroll Date and Employees"
        '
        'lblDateSelected
        '
        Me.lblDateSelected.Location = New System.Drawing.Point(8, 22)
        Me.lblDateSelected.Name = "lblDateSelected"
        Me.lblDateSelected.Size = New System.Drawing.Size(64, 16)
        Me.lblDateSelected.TabIndex = 0
        Me.lblDateSelected.Text = "Pay Date"
        '
        'cboDateSelected
        '
        Me.cboDateSelected.Location = New System.Drawing.Point(76, 18)
        Me.cboDateSelected.Name = "cboDateSelected"
        Me.cboDateSelected.Size = New System.Drawing.Size(120, 21)
        Me.cboDateSelected.TabIndex = 1
        Me.cboDateSelected.Text = ""
        '
        'lblEmployees
        '
        Me.lblEmployees.Location = New System.Drawing.Point(210, 22)
        Me.lblEmployees.Name = "lblEmployees"
        Me.lblEmployees.Size = New System.Drawing.Size(64, 16)
        Me.lblEmployees.TabIndex = 2
        Me.lblEmployees.Text = "Employee"
        '
        'cboEmployees
        '
        Me.cboEmployees.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployees.Location = New System.Drawing.Point(276, 18)
        Me.cboEmployees.Name = "cboEmployees"
        Me.cboEmployees.Size = New System.Drawing.Size(220, 21)
        Me.cboEmployees.TabIndex = 3
        '
        'btnLoadEmployee
        '
        Me.btnLoadEmployee.Location = New System.Drawing.Point(506, 16)
        Me.btnLoadEmployee.Name = "btnLoadEmployee"
        Me.btnLoadEmployee.Size = New System.Drawing.Size(90, 24)
        Me.btnLoadEmployee.TabIndex = 4
        Me.btnLoadEmployee.Text = "&Load"
        '
        'btnSubmitPayroll
        '
        Me.btnSubmitPayroll.Location = New System.Drawing.Point(604, 16)
        Me.btnSubmitPayroll.Name = "btnSubmitPayroll"
        Me.btnSubmitPayroll.Size = New System.Drawing.Size(92, 24)
        Me.btnSubmitPayroll.TabIndex = 5
        Me.btnSubmitPayroll.Text = "&Submit Payroll"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblLname, Me.txtLname, Me.lblFname, Me.txtFName, Me.lblMInit, Me.txtMInit, Me.lblSSN, Me.txtSSN})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 64)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.Text = "Employee"
        '
        'lblLname
        '
        Me.lblLname.Location = New System.Drawing.Point(8, 16)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(120, 16)
        Me.lblLname.TabIndex = 0
        Me.lblLname.Text = "Last Name"
        '
        'txtLname
        '
        Me.txtLname.ReadOnly = True
        Me.txtLname.Location = New System.Drawing.Point(8, 34)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.Size = New System.Drawing.Size(120, 20)
        Me.txtLname.TabIndex = 1
        Me.txtLname.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Location = New System.Drawing.Point(136, 16)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(120, 16)
        Me.lblFname.TabIndex = 2
        Me.lblFname.Text = "First Name"
        '
        'txtFName
        '
        Me.txtFName.ReadOnly = True
        Me.txtFName.Location = New System.Drawing.Point(136, 34)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.Size = New System.Drawing.Size(120, 20)
        Me.txtFName.TabIndex = 3
        Me.txtFName.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Location = New System.Drawing.Point(264, 16)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(24, 16)
        Me.lblMInit.TabIndex = 4
        Me.lblMInit.Text = "MI"
        '
        'txtMInit
        '
        Me.txtMInit.ReadOnly = True
        Me.txtMInit.Location = New System.Drawing.Point(264, 34)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.Size = New System.Drawing.Size(24, 20)
        Me.txtMInit.TabIndex = 5
        Me.txtMInit.Text = ""
        '
        'lblSSN
        '
        Me.lblSSN.Location = New System.Drawing.Point(296, 16)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(100, 16)
        Me.lblSSN.TabIndex = 6
        Me.lblSSN.Text = "SSN"
        '
        'txtSSN
        '
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.Location = New System.Drawing.Point(296, 34)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(100, 20)
        Me.txtSSN.TabIndex = 7
        Me.txtSSN.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtPayperiodDesc, Me.Label2, Me.txtDateStartPeriod, Me.Label3, Me.txtDateEndPeriod})
        Me.GroupBox2.Location = New System.Drawing.Point(456, 92)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 64)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.Text = "Pay Period"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Period"
        '
        'txtPayperiodDesc
        '
        Me.txtPayperiodDesc.ReadOnly = True
        Me.txtPayperiodDesc.Location = New System.Drawing.Point(8, 34)
        Me.txtPayperiodDesc.Name = "txtPayperiodDesc"
        Me.txtPayperiodDesc.Size = New System.Drawing.Size(80, 20)
        Me.txtPayperiodDesc.TabIndex = 1
        Me.txtPayperiodDesc.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(92, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Start"
        '
        'txtDateStartPeriod
        '
        Me.txtDateStartPeriod.ReadOnly = True
        Me.txtDateStartPeriod.Location = New System.Drawing.Point(92, 34)
        Me.txtDateStartPeriod.Name = "txtDateStartPeriod"
        Me.txtDateStartPeriod.Size = New System.Drawing.Size(76, 20)
        Me.txtDateStartPeriod.TabIndex = 3
        Me.txtDateStartPeriod.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(172, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "End"
        '
        'txtDateEndPeriod
        '
        Me.txtDateEndPeriod.ReadOnly = True
        Me.txtDateEndPeriod.Location = New System.Drawing.Point(172, 34)
        Me.txtDateEndPeriod.Name = "txtDateEndPeriod"
        Me.txtDateEndPeriod.Size = New System.Drawing.Size(76, 20)
        Me.txtDateEndPeriod.TabIndex = 5
        Me.txtDateEndPeriod.Text = ""
        '
        'grpWages
        '
        Me.grpWages.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkSalary, Me.Label4, Me.txtSalaryAnnual, Me.Label5, Me.txtPayHourly, Me.Label6, Me.txtOTMultiplier})
        Me.grpWages.Location = New System.Drawing.Point(8, 160)
        Me.grpWages.Name = "grpWages"
        Me.grpWages.Size = New System.Drawing.Size(704, 48)
        Me.grpWages.TabIndex = 5
        Me.grpWages.Text = "Wages"
        '
        'chkSalary
        '
        Me.chkSalary.Enabled = False
        Me.chkSalary.Location = New System.Drawing.Point(8, 18)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(72, 20)
        Me.chkSalary.TabIndex = 0
        Me.chkSalary.Text = "Salary"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(88, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Annual Salary"
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.ReadOnly = True
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(170, 18)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.Size = New System.Drawing.Size(90, 20)
        Me.txtSalaryAnnual.TabIndex = 2
        Me.txtSalaryAnnual.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(276, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Hourly Rate"
        '
        'txtPayHourly
        '
        Me.txtPayHourly.ReadOnly = True
        Me.txtPayHourly.Location = New System.Drawing.Point(350, 18)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.Size = New System.Drawing.Size(70, 20)
        Me.txtPayHourly.TabIndex = 4
        Me.txtPayHourly.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(436, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "OT Multiplier"
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.ReadOnly = True
        Me.txtOTMultiplier.Location = New System.Drawing.Point(518, 18)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.Size = New System.Drawing.Size(50, 20)
        Me.txtOTMultiplier.TabIndex = 6
        Me.txtOTMultiplier.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Location = New System.Drawing.Point(8, 212)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(704, 330)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.grpUDInputs})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(696, 304)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Hours && Inputs"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox6, Me.Label10, Me.txtGrossTaxableIncome, Me.Label11, Me.txtGrossFICATaxableIncome, Me.Label8, Me.lblIncomeTax, Me.txtIncomeTax, Me.lblSStax, Me.txtSStax, Me.lblMedicareTax, Me.txtMedicareTax, Me.lblStateIncomeTax, Me.txtStateIncomeTax, Me.Label9, Me.lblUD1, Me.lblUD1Symbol, Me.txtUD1Val, Me.lblUD2, Me.lblUD2Symbol, Me.txtUD2Val, Me.lblUD3, Me.lblUD3Symbol, Me.txtUD3Val, Me.lblUD4, Me.lblUD4Symbol, Me.txtUD4Val, Me.lblUD5, Me.lblUD5Symbol, Me.txtUD5Val, Me.lblLine2, Me.Label12, Me.txtNetIncome})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(696, 304)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Pay && Taxes"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHrs, Me.lblHrsRegular, Me.txtHrsRegular, Me.lblHrsOT, Me.txtHrsOT, Me.lblHrsVacation, Me.txtHrsVacation, Me.lblHrsSick, Me.txtHrsSick, Me.lblPay, Me.lblUDWage1, Me.txtUDPay1Val, Me.lblUDWage2, Me.txtUDPay2Val, Me.lblUDWage3, Me.txtUDPay3Val, Me.lblUDWage4, Me.txtUDPay4Val, Me.lblUDWage5, Me.txtUDPay5Val})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(332, 288)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "Hours and Wages"
        '
        'lblHrs
        '
        Me.lblHrs.Location = New System.Drawing.Point(8, 18)
        Me.lblHrs.Name = "lblHrs"
        Me.lblHrs.Size = New System.Drawing.Size(150, 16)
        Me.lblHrs.TabIndex = 0
        Me.lblHrs.Text = "Hours"
        '
        'lblHrsRegular
        '
        Me.lblHrsRegular.Location = New System.Drawing.Point(8, 42)
        Me.lblHrsRegular.Name = "lblHrsRegular"
        Me.lblHrsRegular.Size = New System.Drawing.Size(108, 16)
        Me.lblHrsRegular.TabIndex = 1
        Me.lblHrsRegular.Text = "Regular"
        '
        'txtHrsRegular
        '
        Me.txtHrsRegular.Location = New System.Drawing.Point(120, 40)
        Me.txtHrsRegular.Name = "txtHrsRegular"
        Me.txtHrsRegular.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsRegular.TabIndex = 2
        Me.txtHrsRegular.Text = ""
        '
        'lblHrsOT
        '
        Me.lblHrsOT.Location = New System.Drawing.Point(8, 66)
        Me.lblHrsOT.Name = "lblHrsOT"
        Me.lblHrsOT.Size = New System.Drawing.Size(108, 16)
        Me.lblHrsOT.TabIndex = 3
        Me.lblHrsOT.Text = "Overtime"
        '
        'txtHrsOT
        '
        Me.txtHrsOT.Location = New System.Drawing.Point(120, 64)
        Me.txtHrsOT.Name = "txtHrsOT"
        Me.txtHrsOT.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsOT.TabIndex = 4
        Me.txtHrsOT.Text = ""
        '
        'lblHrsVacation
        '
        Me.lblHrsVacation.Location = New System.Drawing.Point(8, 90)
        Me.lblHrsVacation.Name = "lblHrsVacation"
        Me.lblHrsVacation.Size = New System.Drawing.Size(108, 16)
        Me.lblHrsVacation.TabIndex = 5
        Me.lblHrsVacation.Text = "Vacation"
        '
        'txtHrsVacation
        '
        Me.txtHrsVacation.Location = New System.Drawing.Point(120, 88)
        Me.txtHrsVacation.Name = "txtHrsVacation"
        Me.txtHrsVacation.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsVacation.TabIndex = 6
        Me.txtHrsVacation.Text = ""
        '
        'lblHrsSick
        '
        Me.lblHrsSick.Location = New System.Drawing.Point(8, 114)
        Me.lblHrsSick.Name = "lblHrsSick"
        Me.lblHrsSick.Size = New System.Drawing.Size(108, 16)
        Me.lblHrsSick.TabIndex = 7
        Me.lblHrsSick.Text = "Sick"
        '
        'txtHrsSick
        '
        Me.txtHrsSick.Location = New System.Drawing.Point(120, 112)
        Me.txtHrsSick.Name = "txtHrsSick"
        Me.txtHrsSick.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsSick.TabIndex = 8
        Me.txtHrsSick.Text = ""
        '
        'lblPay
        '
        Me.lblPay.Location = New System.Drawing.Point(8, 142)
        Me.lblPay.Name = "lblPay"
        Me.lblPay.Size = New System.Drawing.Size(150, 16)
        Me.lblPay.TabIndex = 9
        Me.lblPay.Text = "Other Pay"
        '
        'lblUDWage1
        '
        Me.lblUDWage1.Location = New System.Drawing.Point(8, 166)
        Me.lblUDWage1.Name = "lblUDWage1"
        Me.lblUDWage1.Size = New System.Drawing.Size(108, 16)
        Me.lblUDWage1.TabIndex = 10
        Me.lblUDWage1.Text = ""
        '
        'txtUDPay1Val
        '
        Me.txtUDPay1Val.Location = New System.Drawing.Point(120, 164)
        Me.txtUDPay1Val.Name = "txtUDPay1Val"
        Me.txtUDPay1Val.Size = New System.Drawing.Size(80, 20)
        Me.txtUDPay1Val.TabIndex = 11
        Me.txtUDPay1Val.Text = ""
        '
        'lblUDWage2
        '
        Me.lblUDWage2.Location = New System.Drawing.Point(8, 190)
        Me.lblUDWage2.Name = "lblUDWage2"
        Me.lblUDWage2.Size = New System.Drawing.Size(108, 16)
        Me.lblUDWage2.TabIndex = 12
        Me.lblUDWage2.Text = ""
        '
        'txtUDPay2Val
        '
        Me.txtUDPay2Val.Location = New System.Drawing.Point(120, 188)
        Me.txtUDPay2Val.Name = "txtUDPay2Val"
        Me.txtUDPay2Val.Size = New System.Drawing.Size(80, 20)
        Me.txtUDPay2Val.TabIndex = 13
        Me.txtUDPay2Val.Text = ""
        '
        'lblUDWage3
        '
        Me.lblUDWage3.Location = New System.Drawing.Point(8, 214)
        Me.lblUDWage3.Name = "lblUDWage3"
        Me.lblUDWage3.Size = New System.Drawing.Size(108, 16)
        Me.lblUDWage3.TabIndex = 14
        Me.lblUDWage3.Text = ""
        '
        'txtUDPay3Val
        '
        Me.txtUDPay3Val.Location = New System.Drawing.Point(120, 212)
        Me.txtUDPay3Val.Name = "txtUDPay3Val"
        Me.txtUDPay3Val.Size = New System.Drawing.Size(80, 20)
        Me.txtUDPay3Val.TabIndex = 15
        Me.txtUDPay3Val.Text = ""
        '
        'lblUDWage4
        '
        Me.lblUDWage4.Location = New System.Drawing.Point(8, 238)
        Me.lblUDWage4.Name = "lblUDWage4"
        Me.lblUDWage4.Size = New System.Drawing.Size(108, 16)
        Me.lblUDWage4.TabIndex = 16
        Me.lblUDWage4.Text = ""
        '
        'txtUDPay4Val
        '
        Me.txtUDPay4Val.Location = New System.Drawing.Point(120, 236)
        Me.txtUDPay4Val.Name = "txtUDPay4Val"
        Me.txtUDPay4Val.Size = New System.Drawing.Size(80, 20)
        Me.txtUDPay4Val.TabIndex = 17
        Me.txtUDPay4Val.Text = ""
        '
        'lblUDWage5
        '
        Me.lblUDWage5.Location = New System.Drawing.Point(8, 262)
        Me.lblUDWage5.Name = "lblUDWage5"
        Me.lblUDWage5.Size = New System.Drawing.Size(108, 16)
        Me.lblUDWage5.TabIndex = 18
        Me.lblUDWage5.Text = ""
        '
        'txtUDPay5Val
        '
        Me.txtUDPay5Val.Location = New System.Drawing.Point(120, 260)
        Me.txtUDPay5Val.Name = "txtUDPay5Val"
        Me.txtUDPay5Val.Size = New System.Drawing.Size(80, 20)
        Me.txtUDPay5Val.TabIndex = 19
        Me.txtUDPay5Val.Text = ""
        '
        'grpUDInputs
        '
        Me.grpUDInputs.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblUDInput1, Me.txtUD1Input, Me.lblUDInput2, Me.txtUD2Input, Me.lblUDInput3, Me.txtUD3Input, Me.lblUDInput4, Me.txtUD4Input, Me.lblUDInput5, Me.txtUD5Input})
        Me.grpUDInputs.Location = New System.Drawing.Point(348, 8)
        Me.grpUDInputs.Name = "grpUDInputs"
        Me.grpUDInputs.Size = New System.Drawing.Size(340, 160)
        Me.grpUDInputs.TabIndex = 1
        Me.grpUDInputs.Text = "Deductions"
        '
        'lblUDInput1
        '
        Me.lblUDInput1.Location = New System.Drawing.Point(8, 24)
        Me.lblUDInput1.Name = "lblUDInput1"
        Me.lblUDInput1.Size = New System.Drawing.Size(200, 16)
        Me.lblUDInput1.TabIndex = 0
        Me.lblUDInput1.Text = ""
        '
        'txtUD1Input
        '
        Me.txtUD1Input.Location = New System.Drawing.Point(212, 22)
        Me.txtUD1Input.Name = "txtUD1Input"
        Me.txtUD1Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD1Input.TabIndex = 1
        Me.txtUD1Input.Text = ""
        '
        'lblUDInput2
        '
        Me.lblUDInput2.Location = New System.Drawing.Point(8, 50)
        Me.lblUDInput2.Name = "lblUDInput2"
        Me.lblUDInput2.Size = New System.Drawing.Size(200, 16)
        Me.lblUDInput2.TabIndex = 2
        Me.lblUDInput2.Text = ""
        '
        'txtUD2Input
        '
        Me.txtUD2Input.Location = New System.Drawing.Point(212, 48)
        Me.txtUD2Input.Name = "txtUD2Input"
        Me.txtUD2Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD2Input.TabIndex = 3
        Me.txtUD2Input.Text = ""
        '
        'lblUDInput3
        '
        Me.lblUDInput3.Location = New System.Drawing.Point(8, 76)
        Me.lblUDInput3.Name = "lblUDInput3"
        Me.lblUDInput3.Size = New System.Drawing.Size(200, 16)
        Me.lblUDInput3.TabIndex = 4
        Me.lblUDInput3.Text = ""
        '
        'txtUD3Input
        '
        Me.txtUD3Input.Location = New System.Drawing.Point(212, 74)
        Me.txtUD3Input.Name = "txtUD3Input"
        Me.txtUD3Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD3Input.TabIndex = 5
        Me.txtUD3Input.Text = ""
        '
        'lblUDInput4
        '
        Me.lblUDInput4.Location = New System.Drawing.Point(8, 102)
        Me.lblUDInput4.Name = "lblUDInput4"
        Me.lblUDInput4.Size = New System.Drawing.Size(200, 16)
        Me.lblUDInput4.TabIndex = 6
        Me.lblUDInput4.Text = ""
        '
        'txtUD4Input
        '
        Me.txtUD4Input.Location = New System.Drawing.Point(212, 100)
        Me.txtUD4Input.Name = "txtUD4Input"
        Me.txtUD4Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD4Input.TabIndex = 7
        Me.txtUD4Input.Text = ""
        '
        'lblUDInput5
        '
        Me.lblUDInput5.Location = New System.Drawing.Point(8, 128)
        Me.lblUDInput5.Name = "lblUDInput5"
        Me.lblUDInput5.Size = New System.Drawing.Size(200, 16)
        Me.lblUDInput5.TabIndex = 8
        Me.lblUDInput5.Text = ""
        '
        'txtUD5Input
        '
        Me.txtUD5Input.Location = New System.Drawing.Point(212, 126)
        Me.txtUD5Input.Name = "txtUD5Input"
        Me.txtUD5Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD5Input.TabIndex = 9
        Me.txtUD5Input.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPaySalary, Me.txtPaySalary, Me.lblPayRegular, Me.txtPayRegular, Me.lblPayOvertime, Me.txtPayOT, Me.lblPayVacation, Me.txtPayVacation, Me.lblPaySick, Me.txtPaySick, Me.lblUDWage1A, Me.lblUDPay1Symbol, Me.txtUDPay1ValA, Me.lblUDWage2A, Me.lblUDPay2Symbol, Me.txtUDPay2ValA, Me.lblUDWage3A, Me.lblUDPay3Symbol, Me.txtUDPay3ValA, Me.lblUDWage4A, Me.lblUDPay4Symbol, Me.txtUDPay4ValA, Me.lblUDWage5A, Me.lblUDPay5Symbol, Me.txtUDPay5ValA, Me.lblLine1, Me.Label7, Me.txtGrossIncome})
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(332, 288)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.Text = "Pay"
        '
        'lblPaySalary
        '
        Me.lblPaySalary.Location = New System.Drawing.Point(8, 22)
        Me.lblPaySalary.Name = "lblPaySalary"
        Me.lblPaySalary.Size = New System.Drawing.Size(160, 16)
        Me.lblPaySalary.TabIndex = 0
        Me.lblPaySalary.Text = "Salary"
        '
        'txtPaySalary
        '
        Me.txtPaySalary.ReadOnly = True
        Me.txtPaySalary.Location = New System.Drawing.Point(190, 20)
        Me.txtPaySalary.Name = "txtPaySalary"
        Me.txtPaySalary.Size = New System.Drawing.Size(100, 20)
        Me.txtPaySalary.TabIndex = 1
        Me.txtPaySalary.Text = ""
        '
        'lblPayRegular
        '
        Me.lblPayRegular.Location = New System.Drawing.Point(8, 44)
        Me.lblPayRegular.Name = "lblPayRegular"
        Me.lblPayRegular.Size = New System.Drawing.Size(160, 16)
        Me.lblPayRegular.TabIndex = 2
        Me.lblPayRegular.Text = "Regular"
        '
        'txtPayRegular
        '
        Me.txtPayRegular.ReadOnly = True
        Me.txtPayRegular.Location = New System.Drawing.Point(190, 42)
        Me.txtPayRegular.Name = "txtPayRegular"
        Me.txtPayRegular.Size = New System.Drawing.Size(100, 20)
        Me.txtPayRegular.TabIndex = 3
        Me.txtPayRegular.Text = ""
        '
        'lblPayOvertime
        '
        Me.lblPayOvertime.Location = New System.Drawing.Point(8, 66)
        Me.lblPayOvertime.Name = "lblPayOvertime"
        Me.lblPayOvertime.Size = New System.Drawing.Size(160, 16)
        Me.lblPayOvertime.TabIndex = 4
        Me.lblPayOvertime.Text = "Overtime"
        '
        'txtPayOT
        '
        Me.txtPayOT.ReadOnly = True
        Me.txtPayOT.Location = New System.Drawing.Point(190, 64)
        Me.txtPayOT.Name = "txtPayOT"
        Me.txtPayOT.Size = New System.Drawing.Size(100, 20)
        Me.txtPayOT.TabIndex = 5
        Me.txtPayOT.Text = ""
        '
        'lblPayVacation
        '
        Me.lblPayVacation.Location = New System.Drawing.Point(8, 88)
        Me.lblPayVacation.Name = "lblPayVacation"
        Me.lblPayVacation.Size = New System.Drawing.Size(160, 16)
        Me.lblPayVacation.TabIndex = 6
        Me.lblPayVacation.Text = "Vacation"
        '
        'txtPayVacation
        '
        Me.txtPayVacation.ReadOnly = True
        Me.txtPayVacation.Location = New System.Drawing.Point(190, 86)
        Me.txtPayVacation.Name = "txtPayVacation"
        Me.txtPayVacation.Size = New System.Drawing.Size(100, 20)
        Me.txtPayVacation.TabIndex = 7
        Me.txtPayVacation.Text = ""
        '
        'lblPaySick
        '
        Me.lblPaySick.Location = New System.Drawing.Point(8, 110)
        Me.lblPaySick.Name = "lblPaySick"
        Me.lblPaySick.Size = New System.Drawing.Size(160, 16)
        Me.lblPaySick.TabIndex = 8
        Me.lblPaySick.Text = "Sick"
        '
        'txtPaySick
        '
        Me.txtPaySick.ReadOnly = True
        Me.txtPaySick.Location = New System.Drawing.Point(190, 108)
        Me.txtPaySick.Name = "txtPaySick"
        Me.txtPaySick.Size = New System.Drawing.Size(100, 20)
        Me.txtPaySick.TabIndex = 9
        Me.txtPaySick.Text = ""
        '
        'lblUDWage1A
        '
        Me.lblUDWage1A.Location = New System.Drawing.Point(8, 132)
        Me.lblUDWage1A.Name = "lblUDWage1A"
        Me.lblUDWage1A.Size = New System.Drawing.Size(160, 16)
        Me.lblUDWage1A.TabIndex = 10
        Me.lblUDWage1A.Text = ""
        '
        'lblUDPay1Symbol
        '
        Me.lblUDPay1Symbol.Location = New System.Drawing.Point(174, 132)
        Me.lblUDPay1Symbol.Name = "lblUDPay1Symbol"
        Me.lblUDPay1Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUDPay1Symbol.TabIndex = 11
        Me.lblUDPay1Symbol.Text = "$"
        '
        'txtUDPay1ValA
        '
        Me.txtUDPay1ValA.ReadOnly = True
        Me.txtUDPay1ValA.Location = New System.Drawing.Point(190, 130)
        Me.txtUDPay1ValA.Name = "txtUDPay1ValA"
        Me.txtUDPay1ValA.Size = New System.Drawing.Size(100, 20)
        Me.txtUDPay1ValA.TabIndex = 12
        Me.txtUDPay1ValA.Text = ""
        '
        'lblUDWage2A
        '
        Me.lblUDWage2A.Location = New System.Drawing.Point(8, 154)
        Me.lblUDWage2A.Name = "lblUDWage2A"
        Me.lblUDWage2A.Size = New System.Drawing.Size(160, 16)
        Me.lblUDWage2A.TabIndex = 13
        Me.lblUDWage2A.Text = ""
        '
        'lblUDPay2Symbol
        '
        Me.lblUDPay2Symbol.Location = New System.Drawing.Point(174, 154)
        Me.lblUDPay2Symbol.Name = "lblUDPay2Symbol"
        Me.lblUDPay2Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUDPay2Symbol.TabIndex = 14
        Me.lblUDPay2Symbol.Text = "$"
        '
        'txtUDPay2ValA
        '
        Me.txtUDPay2ValA.ReadOnly = True
        Me.txtUDPay2ValA.Location = New System.Drawing.Point(190, 152)
        Me.txtUDPay2ValA.Name = "txtUDPay2ValA"
        Me.txtUDPay2ValA.Size = New System.Drawing.Size(100, 20)
        Me.txtUDPay2ValA.TabIndex = 15
        Me.txtUDPay2ValA.Text = ""
        '
        'lblUDWage3A
        '
        Me.lblUDWage3A.Location = New System.Drawing.Point(8, 176)
        Me.lblUDWage3A.Name = "lblUDWage3A"
        Me.lblUDWage3A.Size = New System.Drawing.Size(160, 16)
        Me.lblUDWage3A.TabIndex = 16
        Me.lblUDWage3A.Text = ""
        '
        'lblUDPay3Symbol
        '
        Me.lblUDPay3Symbol.Location = New System.Drawing.Point(174, 176)
        Me.lblUDPay3Symbol.Name = "lblUDPay3Symbol"
        Me.lblUDPay3Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUDPay3Symbol.TabIndex = 17
        Me.lblUDPay3Symbol.Text = "$"
        '
        'txtUDPay3ValA
        '
        Me.txtUDPay3ValA.ReadOnly = True
        Me.txtUDPay3ValA.Location = New System.Drawing.Point(190, 174)
        Me.txtUDPay3ValA.Name = "txtUDPay3ValA"
        Me.txtUDPay3ValA.Size = New System.Drawing.Size(100, 20)
        Me.txtUDPay3ValA.TabIndex = 18
        Me.txtUDPay3ValA.Text = ""
        '
        'lblUDWage4A
        '
        Me.lblUDWage4A.Location = New System.Drawing.Point(8, 198)
        Me.lblUDWage4A.Name = "lblUDWage4A"
        Me.lblUDWage4A.Size = New System.Drawing.Size(160, 16)
        Me.lblUDWage4A.TabIndex = 19
        Me.lblUDWage4A.Text = ""
        '
        'lblUDPay4Symbol
        '
        Me.lblUDPay4Symbol.Location = New System.Drawing.Point(174, 198)
        Me.lblUDPay4Symbol.Name = "lblUDPay4Symbol"
        Me.lblUDPay4Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUDPay4Symbol.TabIndex = 20
        Me.lblUDPay4Symbol.Text = "$"
        '
        'txtUDPay4ValA
        '
        Me.txtUDPay4ValA.ReadOnly = True
        Me.txtUDPay4ValA.Location = New System.Drawing.Point(190, 196)
        Me.txtUDPay4ValA.Name = "txtUDPay4ValA"
        Me.txtUDPay4ValA.Size = New System.Drawing.Size(100, 20)
        Me.txtUDPay4ValA.TabIndex = 21
        Me.txtUDPay4ValA.Text = ""
        '
        'lblUDWage5A
        '
        Me.lblUDWage5A.Location = New System.Drawing.Point(8, 220)
        Me.lblUDWage5A.Name = "lblUDWage5A"
        Me.lblUDWage5A.Size = New System.Drawing.Size(160, 16)
        Me.lblUDWage5A.TabIndex = 22
        Me.lblUDWage5A.Text = ""
        '
        'lblUDPay5Symbol
        '
        Me.lblUDPay5Symbol.Location = New System.Drawing.Point(174, 220)
        Me.lblUDPay5Symbol.Name = "lblUDPay5Symbol"
        Me.lblUDPay5Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUDPay5Symbol.TabIndex = 23
        Me.lblUDPay5Symbol.Text = "$"
        '
        'txtUDPay5ValA
        '
        Me.txtUDPay5ValA.ReadOnly = True
        Me.txtUDPay5ValA.Location = New System.Drawing.Point(190, 218)
        Me.txtUDPay5ValA.Name = "txtUDPay5ValA"
        Me.txtUDPay5ValA.Size = New System.Drawing.Size(100, 20)
        Me.txtUDPay5ValA.TabIndex = 24
        Me.txtUDPay5ValA.Text = ""
        '
        'lblLine1
        '
        Me.lblLine1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine1.Location = New System.Drawing.Point(190, 242)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(100, 2)
        Me.lblLine1.TabIndex = 25
        Me.lblLine1.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Gross Income"
        '
        'txtGrossIncome
        '
        Me.txtGrossIncome.ReadOnly = True
        Me.txtGrossIncome.Location = New System.Drawing.Point(190, 246)
        Me.txtGrossIncome.Name = "txtGrossIncome"
        Me.txtGrossIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtGrossIncome.TabIndex = 27
        Me.txtGrossIncome.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(348, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(186, 16)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Taxable Income"
        '
        'txtGrossTaxableIncome
        '
        Me.txtGrossTaxableIncome.ReadOnly = True
        Me.txtGrossTaxableIncome.Location = New System.Drawing.Point(540, 10)
        Me.txtGrossTaxableIncome.Name = "txtGrossTaxableIncome"
        Me.txtGrossTaxableIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtGrossTaxableIncome.TabIndex = 2
        Me.txtGrossTaxableIncome.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(348, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(186, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "FICA Taxable Income"
        '
        'txtGrossFICATaxableIncome
        '
        Me.txtGrossFICATaxableIncome.ReadOnly = True
        Me.txtGrossFICATaxableIncome.Location = New System.Drawing.Point(540, 32)
        Me.txtGrossFICATaxableIncome.Name = "txtGrossFICATaxableIncome"
        Me.txtGrossFICATaxableIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtGrossFICATaxableIncome.TabIndex = 4
        Me.txtGrossFICATaxableIncome.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(348, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(186, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Taxes"
        '
        'lblIncomeTax
        '
        Me.lblIncomeTax.Location = New System.Drawing.Point(348, 80)
        Me.lblIncomeTax.Name = "lblIncomeTax"
        Me.lblIncomeTax.Size = New System.Drawing.Size(186, 16)
        Me.lblIncomeTax.TabIndex = 6
        Me.lblIncomeTax.Text = "Federal Income Tax"
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.ReadOnly = True
        Me.txtIncomeTax.Location = New System.Drawing.Point(540, 78)
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.Size = New System.Drawing.Size(100, 20)
        Me.txtIncomeTax.TabIndex = 7
        Me.txtIncomeTax.Text = ""
        '
        'lblSStax
        '
        Me.lblSStax.Location = New System.Drawing.Point(348, 102)
        Me.lblSStax.Name = "lblSStax"
        Me.lblSStax.Size = New System.Drawing.Size(186, 16)
        Me.lblSStax.TabIndex = 8
        Me.lblSStax.Text = "Social Security Tax"
        '
        'txtSStax
        '
        Me.txtSStax.ReadOnly = True
        Me.txtSStax.Location = New System.Drawing.Point(540, 100)
        Me.txtSStax.Name = "txtSStax"
        Me.txtSStax.Size = New System.Drawing.Size(100, 20)
        Me.txtSStax.TabIndex = 9
        Me.txtSStax.Text = ""
        '
        'lblMedicareTax
        '
        Me.lblMedicareTax.Location = New System.Drawing.Point(348, 124)
        Me.lblMedicareTax.Name = "lblMedicareTax"
        Me.lblMedicareTax.Size = New System.Drawing.Size(186, 16)
        Me.lblMedicareTax.TabIndex = 10
        Me.lblMedicareTax.Text = "Medicare Tax"
        '
        'txtMedicareTax
        '
        Me.txtMedicareTax.ReadOnly = True
        Me.txtMedicareTax.Location = New System.Drawing.Point(540, 122)
        Me.txtMedicareTax.Name = "txtMedicareTax"
        Me.txtMedicareTax.Size = New System.Drawing.Size(100, 20)
        Me.txtMedicareTax.TabIndex = 11
        Me.txtMedicareTax.Text = ""
        '
        'lblStateIncomeTax
        '
        Me.lblStateIncomeTax.Location = New System.Drawing.Point(348, 146)
        Me.lblStateIncomeTax.Name = "lblStateIncomeTax"
        Me.lblStateIncomeTax.Size = New System.Drawing.Size(186, 16)
        Me.lblStateIncomeTax.TabIndex = 12
        Me.lblStateIncomeTax.Text = "State Income Tax"
        '
        'txtStateIncomeTax
        '
        Me.txtStateIncomeTax.ReadOnly = True
        Me.txtStateIncomeTax.Location = New System.Drawing.Point(540, 144)
        Me.txtStateIncomeTax.Name = "txtStateIncomeTax"
        Me.txtStateIncomeTax.Size = New System.Drawing.Size(100, 20)
        Me.txtStateIncomeTax.TabIndex = 13
        Me.txtStateIncomeTax.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(348, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(186, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Deductions"
        '
        'lblUD1
        '
        Me.lblUD1.Location = New System.Drawing.Point(348, 190)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(170, 16)
        Me.lblUD1.TabIndex = 15
        Me.lblUD1.Text = ""
        '
        'lblUD1Symbol
        '
        Me.lblUD1Symbol.Location = New System.Drawing.Point(524, 190)
        Me.lblUD1Symbol.Name = "lblUD1Symbol"
        Me.lblUD1Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUD1Symbol.TabIndex = 16
        Me.lblUD1Symbol.Text = "$"
        '
        'txtUD1Val
        '
        Me.txtUD1Val.ReadOnly = True
        Me.txtUD1Val.Location = New System.Drawing.Point(540, 188)
        Me.txtUD1Val.Name = "txtUD1Val"
        Me.txtUD1Val.Size = New System.Drawing.Size(100, 20)
        Me.txtUD1Val.TabIndex = 17
        Me.txtUD1Val.Text = ""
        '
        'lblUD2
        '
        Me.lblUD2.Location = New System.Drawing.Point(348, 210)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(170, 16)
        Me.lblUD2.TabIndex = 18
        Me.lblUD2.Text = ""
        '
        'lblUD2Symbol
        '
        Me.lblUD2Symbol.Location = New System.Drawing.Point(524, 210)
        Me.lblUD2Symbol.Name = "lblUD2Symbol"
        Me.lblUD2Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUD2Symbol.TabIndex = 19
        Me.lblUD2Symbol.Text = "$"
        '
        'txtUD2Val
        '
        Me.txtUD2Val.ReadOnly = True
        Me.txtUD2Val.Location = New System.Drawing.Point(540, 208)
        Me.txtUD2Val.Name = "txtUD2Val"
        Me.txtUD2Val.Size = New System.Drawing.Size(100, 20)
        Me.txtUD2Val.TabIndex = 20
        Me.txtUD2Val.Text = ""
        '
        'lblUD3
        '
        Me.lblUD3.Location = New System.Drawing.Point(348, 230)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(170, 16)
        Me.lblUD3.TabIndex = 21
        Me.lblUD3.Text = ""
        '
        'lblUD3Symbol
        '
        Me.lblUD3Symbol.Location = New System.Drawing.Point(524, 230)
        Me.lblUD3Symbol.Name = "lblUD3Symbol"
        Me.lblUD3Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUD3Symbol.TabIndex = 22
        Me.lblUD3Symbol.Text = "$"
        '
        'txtUD3Val
        '
        Me.txtUD3Val.ReadOnly = True
        Me.txtUD3Val.Location = New System.Drawing.Point(540, 228)
        Me.txtUD3Val.Name = "txtUD3Val"
        Me.txtUD3Val.Size = New System.Drawing.Size(100, 20)
        Me.txtUD3Val.TabIndex = 23
        Me.txtUD3Val.Text = ""
        '
        'lblUD4
        '
        Me.lblUD4.Location = New System.Drawing.Point(348, 250)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(170, 16)
        Me.lblUD4.TabIndex = 24
        Me.lblUD4.Text = ""
        '
        'lblUD4Symbol
        '
        Me.lblUD4Symbol.Location = New System.Drawing.Point(524, 250)
        Me.lblUD4Symbol.Name = "lblUD4Symbol"
        Me.lblUD4Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUD4Symbol.TabIndex = 25
        Me.lblUD4Symbol.Text = "$"
        '
        'txtUD4Val
        '
        Me.txtUD4Val.ReadOnly = True
        Me.txtUD4Val.Location = New System.Drawing.Point(540, 248)
        Me.txtUD4Val.Name = "txtUD4Val"
        Me.txtUD4Val.Size = New System.Drawing.Size(100, 20)
        Me.txtUD4Val.TabIndex = 26
        Me.txtUD4Val.Text = ""
        '
        'lblUD5
        '
        Me.lblUD5.Location = New System.Drawing.Point(348, 270)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(170, 16)
        Me.lblUD5.TabIndex = 27
        Me.lblUD5.Text = ""
        '
        'lblUD5Symbol
        '
        Me.lblUD5Symbol.Location = New System.Drawing.Point(524, 270)
        Me.lblUD5Symbol.Name = "lblUD5Symbol"
        Me.lblUD5Symbol.Size = New System.Drawing.Size(14, 16)
        Me.lblUD5Symbol.TabIndex = 28
        Me.lblUD5Symbol.Text = "$"
        '
        'txtUD5Val
        '
        Me.txtUD5Val.ReadOnly = True
        Me.txtUD5Val.Location = New System.Drawing.Point(540, 268)
        Me.txtUD5Val.Name = "txtUD5Val"
        Me.txtUD5Val.Size = New System.Drawing.Size(100, 20)
        Me.txtUD5Val.TabIndex = 29
        Me.txtUD5Val.Text = ""
        '
        'lblLine2
        '
        Me.lblLine2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine2.Location = New System.Drawing.Point(540, 290)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(100, 2)
        Me.lblLine2.TabIndex = 30
        Me.lblLine2.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(348, 276)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(186, 16)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Net Income"
        '
        'txtNetIncome
        '
        Me.txtNetIncome.ReadOnly = True
        Me.txtNetIncome.Location = New System.Drawing.Point(540, 274)
        Me.txtNetIncome.Name = "txtNetIncome"
        Me.txtNetIncome.Size = New System.Drawing.Size(100, 20)
        Me.txtNetIncome.TabIndex = 32
        Me.txtNetIncome.Text = ""
        '
        'grpControls
        '
        Me.grpControls.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnFirst, Me.btnPrevious, Me.lblRecord, Me.btnNext, Me.btnLast, Me.lblSelectEmployee, Me.cboEmployeeSelect, Me.btnHome, Me.btnDelete, Me.btnDeleteAll, Me.btnCancel})
        Me.grpControls.Location = New System.Drawing.Point(8, 546)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(704, 76)
        Me.grpControls.TabIndex = 7
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(8, 14)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(32, 24)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "|<"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(44, 14)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(32, 24)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "<"
        '
        'lblRecord
        '
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRecord.Location = New System.Drawing.Point(80, 18)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(80, 16)
        Me.lblRecord.TabIndex = 2
        Me.lblRecord.Text = "0 of 0"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(164, 14)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(32, 24)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(200, 14)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(32, 24)
        Me.btnLast.TabIndex = 4
        Me.btnLast.Text = ">|"
        '
        'lblSelectEmployee
        '
        Me.lblSelectEmployee.Location = New System.Drawing.Point(244, 18)
        Me.lblSelectEmployee.Name = "lblSelectEmployee"
        Me.lblSelectEmployee.Size = New System.Drawing.Size(60, 16)
        Me.lblSelectEmployee.TabIndex = 5
        Me.lblSelectEmployee.Text = "Employee"
        '
        'cboEmployeeSelect
        '
        Me.cboEmployeeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployeeSelect.Location = New System.Drawing.Point(308, 14)
        Me.cboEmployeeSelect.Name = "cboEmployeeSelect"
        Me.cboEmployeeSelect.Size = New System.Drawing.Size(220, 21)
        Me.cboEmployeeSelect.TabIndex = 6
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(612, 14)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(84, 24)
        Me.btnHome.TabIndex = 7
        Me.btnHome.Text = "&Home"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(8, 44)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 24)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "&Delete"
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.Location = New System.Drawing.Point(98, 44)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(84, 24)
        Me.btnDeleteAll.TabIndex = 9
        Me.btnDeleteAll.Text = "Delete &All"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(188, 44)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 24)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "&Cancel"
        '
        'frmPayroll
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(720, 630)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTitle, Me.PictureBox1, Me.GroupBox5, Me.GroupBox1, Me.GroupBox2, Me.grpWages, Me.TabControl1, Me.grpControls})
        Me.Menu = Me.MainMenu1
        Me.Name = "frmPayroll"
        Me.Text = "Payroll"
        Me.grpControls.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.grpUDInputs.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.grpWages.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
