Partial Class frmCompany
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.grpCompany = New System.Windows.Forms.GroupBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.lblTradeName = New System.Windows.Forms.Label
        Me.txtTradeName = New System.Windows.Forms.TextBox
        Me.lblEmployerID = New System.Windows.Forms.Label
        Me.txtEmployerID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtStateID = New System.Windows.Forms.TextBox
        Me.lblLocalID = New System.Windows.Forms.Label
        Me.txtLocalID = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.cboState = New System.Windows.Forms.ComboBox
        Me.lblZipCode = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.grpPayPeriod = New System.Windows.Forms.GroupBox
        Me.optDaily = New System.Windows.Forms.RadioButton
        Me.optWeekly = New System.Windows.Forms.RadioButton
        Me.optBiWeekly = New System.Windows.Forms.RadioButton
        Me.optSemimonthly = New System.Windows.Forms.RadioButton
        Me.optMonthly = New System.Windows.Forms.RadioButton
        Me.lblweekday = New System.Windows.Forms.Label
        Me.cboWeekDay = New System.Windows.Forms.ComboBox
        Me.lblLastBiweekly = New System.Windows.Forms.Label
        Me.txtLastBiweekly = New System.Windows.Forms.TextBox
        Me.dtpLastBiweekly = New System.Windows.Forms.DateTimePicker
        Me.txtPayPeriodDesc = New System.Windows.Forms.TextBox
        Me.txtPayPeriodInfo = New System.Windows.Forms.TextBox
        Me.grpStateUnemp = New System.Windows.Forms.GroupBox
        Me.lbltaxRate = New System.Windows.Forms.Label
        Me.txtStateUnempTaxRate = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtStateUnempTaxRateDesc = New System.Windows.Forms.TextBox
        Me.lblWageLimit = New System.Windows.Forms.Label
        Me.txtStateUnempWageLimit = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtStateUnempWageLimitDesc = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnSetupWage = New System.Windows.Forms.Button
        Me.BtnSetupDeduct = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuBacktoMain = New System.Windows.Forms.MenuItem
        Me.mnuSetup = New System.Windows.Forms.MenuItem
        Me.mnuWages = New System.Windows.Forms.MenuItem
        Me.mnuDeductions = New System.Windows.Forms.MenuItem
        Me.grpCompany.SuspendLayout()
        Me.grpPayPeriod.SuspendLayout()
        Me.grpStateUnemp.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(176, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(392, 48)
        Me.lblTitle.TabIndex = 21
        Me.lblTitle.Text = "Company Setup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(16, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(712, 8)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        '
        'grpCompany
        '
        Me.grpCompany.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCompany, Me.txtCompany, Me.lblTradeName, Me.txtTradeName, Me.lblEmployerID, Me.txtEmployerID, Me.Label1, Me.txtStateID, Me.lblLocalID, Me.txtLocalID, Me.lblAddress, Me.txtAddress, Me.lblCity, Me.txtCity, Me.lblState, Me.cboState, Me.lblZipCode, Me.txtZipCode, Me.lblPhone, Me.txtPhone})
        Me.grpCompany.Location = New System.Drawing.Point(24, 80)
        Me.grpCompany.Name = "grpCompany"
        Me.grpCompany.Size = New System.Drawing.Size(336, 312)
        Me.grpCompany.TabIndex = 0
        Me.grpCompany.TabStop = False
        Me.grpCompany.Text = "Company Information"
        '
        'lblCompany
        '
        Me.lblCompany.Location = New System.Drawing.Point(16, 24)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(104, 20)
        Me.lblCompany.TabIndex = 20
        Me.lblCompany.Text = "Company Name"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(120, 24)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(200, 20)
        Me.txtCompany.TabIndex = 0
        Me.txtCompany.Text = ""
        '
        'lblTradeName
        '
        Me.lblTradeName.Location = New System.Drawing.Point(16, 52)
        Me.lblTradeName.Name = "lblTradeName"
        Me.lblTradeName.Size = New System.Drawing.Size(104, 20)
        Me.lblTradeName.TabIndex = 21
        Me.lblTradeName.Text = "Trade Name"
        '
        'txtTradeName
        '
        Me.txtTradeName.Location = New System.Drawing.Point(120, 52)
        Me.txtTradeName.Name = "txtTradeName"
        Me.txtTradeName.Size = New System.Drawing.Size(200, 20)
        Me.txtTradeName.TabIndex = 1
        Me.txtTradeName.Text = ""
        '
        'lblEmployerID
        '
        Me.lblEmployerID.Location = New System.Drawing.Point(16, 80)
        Me.lblEmployerID.Name = "lblEmployerID"
        Me.lblEmployerID.Size = New System.Drawing.Size(104, 20)
        Me.lblEmployerID.TabIndex = 22
        Me.lblEmployerID.Text = "Federal ID"
        '
        'txtEmployerID
        '
        Me.txtEmployerID.Location = New System.Drawing.Point(120, 80)
        Me.txtEmployerID.Name = "txtEmployerID"
        Me.txtEmployerID.Size = New System.Drawing.Size(200, 20)
        Me.txtEmployerID.TabIndex = 2
        Me.txtEmployerID.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "State ID"
        '
        'txtStateID
        '
        Me.txtStateID.Location = New System.Drawing.Point(120, 108)
        Me.txtStateID.Name = "txtStateID"
        Me.txtStateID.Size = New System.Drawing.Size(200, 20)
        Me.txtStateID.TabIndex = 3
        Me.txtStateID.Text = ""
        '
        'lblLocalID
        '
        Me.lblLocalID.Location = New System.Drawing.Point(16, 136)
        Me.lblLocalID.Name = "lblLocalID"
        Me.lblLocalID.Size = New System.Drawing.Size(104, 20)
        Me.lblLocalID.TabIndex = 24
        Me.lblLocalID.Text = "Local ID"
        '
        'txtLocalID
        '
        Me.txtLocalID.Location = New System.Drawing.Point(120, 136)
        Me.txtLocalID.Name = "txtLocalID"
        Me.txtLocalID.Size = New System.Drawing.Size(200, 20)
        Me.txtLocalID.TabIndex = 4
        Me.txtLocalID.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 164)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(104, 20)
        Me.lblAddress.TabIndex = 25
        Me.lblAddress.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(120, 164)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(200, 20)
        Me.txtAddress.TabIndex = 5
        Me.txtAddress.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(16, 192)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(104, 20)
        Me.lblCity.TabIndex = 26
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(120, 192)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(200, 20)
        Me.txtCity.TabIndex = 6
        Me.txtCity.Text = ""
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(16, 220)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(104, 20)
        Me.lblState.TabIndex = 27
        Me.lblState.Text = "State"
        '
        'cboState
        '
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.Location = New System.Drawing.Point(120, 220)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(200, 21)
        Me.cboState.TabIndex = 7
        '
        'lblZipCode
        '
        Me.lblZipCode.Location = New System.Drawing.Point(16, 248)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(104, 20)
        Me.lblZipCode.TabIndex = 28
        Me.lblZipCode.Text = "Zip Code"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(120, 248)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(96, 20)
        Me.txtZipCode.TabIndex = 8
        Me.txtZipCode.Text = ""
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(16, 276)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(104, 20)
        Me.lblPhone.TabIndex = 29
        Me.lblPhone.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(120, 276)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(136, 20)
        Me.txtPhone.TabIndex = 9
        Me.txtPhone.Text = ""
        '
        'grpPayPeriod
        '
        Me.grpPayPeriod.Controls.AddRange(New System.Windows.Forms.Control() {Me.optDaily, Me.optWeekly, Me.optBiWeekly, Me.optSemimonthly, Me.optMonthly, Me.lblweekday, Me.cboWeekDay, Me.lblLastBiweekly, Me.txtLastBiweekly, Me.dtpLastBiweekly, Me.txtPayPeriodDesc, Me.txtPayPeriodInfo})
        Me.grpPayPeriod.Location = New System.Drawing.Point(384, 80)
        Me.grpPayPeriod.Name = "grpPayPeriod"
        Me.grpPayPeriod.Size = New System.Drawing.Size(336, 160)
        Me.grpPayPeriod.TabIndex = 1
        Me.grpPayPeriod.TabStop = False
        Me.grpPayPeriod.Text = "Pay Period"
        '
        'optDaily
        '
        Me.optDaily.Location = New System.Drawing.Point(16, 24)
        Me.optDaily.Name = "optDaily"
        Me.optDaily.Size = New System.Drawing.Size(104, 20)
        Me.optDaily.TabIndex = 0
        Me.optDaily.Text = "Daily"
        '
        'optWeekly
        '
        Me.optWeekly.Location = New System.Drawing.Point(16, 48)
        Me.optWeekly.Name = "optWeekly"
        Me.optWeekly.Size = New System.Drawing.Size(104, 20)
        Me.optWeekly.TabIndex = 1
        Me.optWeekly.Text = "Weekly"
        '
        'optBiWeekly
        '
        Me.optBiWeekly.Location = New System.Drawing.Point(16, 72)
        Me.optBiWeekly.Name = "optBiWeekly"
        Me.optBiWeekly.Size = New System.Drawing.Size(104, 20)
        Me.optBiWeekly.TabIndex = 2
        Me.optBiWeekly.Text = "Biweekly"
        '
        'optSemimonthly
        '
        Me.optSemimonthly.Location = New System.Drawing.Point(16, 96)
        Me.optSemimonthly.Name = "optSemimonthly"
        Me.optSemimonthly.Size = New System.Drawing.Size(104, 20)
        Me.optSemimonthly.TabIndex = 3
        Me.optSemimonthly.Text = "Semimonthly"
        '
        'optMonthly
        '
        Me.optMonthly.Location = New System.Drawing.Point(16, 120)
        Me.optMonthly.Name = "optMonthly"
        Me.optMonthly.Size = New System.Drawing.Size(104, 20)
        Me.optMonthly.TabIndex = 4
        Me.optMonthly.Text = "Monthly"
        '
        'lblweekday
        '
        Me.lblweekday.Location = New System.Drawing.Point(136, 24)
        Me.lblweekday.Name = "lblweekday"
        Me.lblweekday.Size = New System.Drawing.Size(176, 20)
        Me.lblweekday.TabIndex = 20
        Me.lblweekday.Text = "Payroll Weekday"
        '
        'cboWeekDay
        '
        Me.cboWeekDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeekDay.Items.AddRange(New Object() {"1 - Sunday", "2 - Monday", "3 - Tuesday", "4 - Wednesday", "5 - Thursday", "6 - Friday", "7 - Saturday"})
        Me.cboWeekDay.Location = New System.Drawing.Point(136, 48)
        Me.cboWeekDay.Name = "cboWeekDay"
        Me.cboWeekDay.Size = New System.Drawing.Size(176, 21)
        Me.cboWeekDay.TabIndex = 5
        '
        'lblLastBiweekly
        '
        Me.lblLastBiweekly.Location = New System.Drawing.Point(136, 72)
        Me.lblLastBiweekly.Name = "lblLastBiweekly"
        Me.lblLastBiweekly.Size = New System.Drawing.Size(176, 20)
        Me.lblLastBiweekly.TabIndex = 21
        Me.lblLastBiweekly.Text = "Last Payroll Date"
        '
        'txtLastBiweekly
        '
        Me.txtLastBiweekly.Location = New System.Drawing.Point(136, 96)
        Me.txtLastBiweekly.Name = "txtLastBiweekly"
        Me.txtLastBiweekly.Size = New System.Drawing.Size(80, 20)
        Me.txtLastBiweekly.TabIndex = 6
        Me.txtLastBiweekly.Text = ""
        '
        'dtpLastBiweekly
        '
        Me.dtpLastBiweekly.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpLastBiweekly.Location = New System.Drawing.Point(216, 96)
        Me.dtpLastBiweekly.Name = "dtpLastBiweekly"
        Me.dtpLastBiweekly.Size = New System.Drawing.Size(24, 20)
        Me.dtpLastBiweekly.TabIndex = 7
        '
        'txtPayPeriodDesc
        '
        Me.txtPayPeriodDesc.Location = New System.Drawing.Point(136, 128)
        Me.txtPayPeriodDesc.Name = "txtPayPeriodDesc"
        Me.txtPayPeriodDesc.Size = New System.Drawing.Size(80, 20)
        Me.txtPayPeriodDesc.TabIndex = 8
        Me.txtPayPeriodDesc.Text = ""
        Me.txtPayPeriodDesc.Visible = False
        '
        'txtPayPeriodInfo
        '
        Me.txtPayPeriodInfo.Location = New System.Drawing.Point(224, 128)
        Me.txtPayPeriodInfo.Name = "txtPayPeriodInfo"
        Me.txtPayPeriodInfo.Size = New System.Drawing.Size(88, 20)
        Me.txtPayPeriodInfo.TabIndex = 9
        Me.txtPayPeriodInfo.Text = ""
        Me.txtPayPeriodInfo.Visible = False
        '
        'grpStateUnemp
        '
        Me.grpStateUnemp.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbltaxRate, Me.txtStateUnempTaxRate, Me.Label2, Me.txtStateUnempTaxRateDesc, Me.lblWageLimit, Me.txtStateUnempWageLimit, Me.Label3, Me.txtStateUnempWageLimitDesc})
        Me.grpStateUnemp.Location = New System.Drawing.Point(384, 248)
        Me.grpStateUnemp.Name = "grpStateUnemp"
        Me.grpStateUnemp.Size = New System.Drawing.Size(336, 144)
        Me.grpStateUnemp.TabIndex = 2
        Me.grpStateUnemp.TabStop = False
        Me.grpStateUnemp.Text = "State Unemployment"
        '
        'lbltaxRate
        '
        Me.lbltaxRate.Location = New System.Drawing.Point(16, 24)
        Me.lbltaxRate.Name = "lbltaxRate"
        Me.lbltaxRate.Size = New System.Drawing.Size(120, 20)
        Me.lbltaxRate.TabIndex = 20
        Me.lbltaxRate.Text = "Tax Rate (%)"
        '
        'txtStateUnempTaxRate
        '
        Me.txtStateUnempTaxRate.Location = New System.Drawing.Point(136, 24)
        Me.txtStateUnempTaxRate.Name = "txtStateUnempTaxRate"
        Me.txtStateUnempTaxRate.Size = New System.Drawing.Size(80, 20)
        Me.txtStateUnempTaxRate.TabIndex = 0
        Me.txtStateUnempTaxRate.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Guideline"
        '
        'txtStateUnempTaxRateDesc
        '
        Me.txtStateUnempTaxRateDesc.Location = New System.Drawing.Point(136, 48)
        Me.txtStateUnempTaxRateDesc.Name = "txtStateUnempTaxRateDesc"
        Me.txtStateUnempTaxRateDesc.ReadOnly = True
        Me.txtStateUnempTaxRateDesc.Size = New System.Drawing.Size(184, 20)
        Me.txtStateUnempTaxRateDesc.TabIndex = 22
        Me.txtStateUnempTaxRateDesc.TabStop = False
        Me.txtStateUnempTaxRateDesc.Text = ""
        '
        'lblWageLimit
        '
        Me.lblWageLimit.Location = New System.Drawing.Point(16, 80)
        Me.lblWageLimit.Name = "lblWageLimit"
        Me.lblWageLimit.Size = New System.Drawing.Size(120, 20)
        Me.lblWageLimit.TabIndex = 23
        Me.lblWageLimit.Text = "Taxable Wage Limit"
        '
        'txtStateUnempWageLimit
        '
        Me.txtStateUnempWageLimit.Location = New System.Drawing.Point(136, 80)
        Me.txtStateUnempWageLimit.Name = "txtStateUnempWageLimit"
        Me.txtStateUnempWageLimit.Size = New System.Drawing.Size(80, 20)
        Me.txtStateUnempWageLimit.TabIndex = 1
        Me.txtStateUnempWageLimit.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Guideline"
        '
        'txtStateUnempWageLimitDesc
        '
        Me.txtStateUnempWageLimitDesc.Location = New System.Drawing.Point(136, 104)
        Me.txtStateUnempWageLimitDesc.Name = "txtStateUnempWageLimitDesc"
        Me.txtStateUnempWageLimitDesc.ReadOnly = True
        Me.txtStateUnempWageLimitDesc.Size = New System.Drawing.Size(184, 20)
        Me.txtStateUnempWageLimitDesc.TabIndex = 25
        Me.txtStateUnempWageLimitDesc.TabStop = False
        Me.txtStateUnempWageLimitDesc.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.BtnSetupWage, Me.BtnSetupDeduct})
        Me.GroupBox1.Location = New System.Drawing.Point(24, 400)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 56)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payroll Items"
        '
        'BtnSetupWage
        '
        Me.BtnSetupWage.Location = New System.Drawing.Point(16, 20)
        Me.BtnSetupWage.Name = "BtnSetupWage"
        Me.BtnSetupWage.Size = New System.Drawing.Size(144, 24)
        Me.BtnSetupWage.TabIndex = 0
        Me.BtnSetupWage.Text = "&Wage Items"
        '
        'BtnSetupDeduct
        '
        Me.BtnSetupDeduct.Location = New System.Drawing.Point(176, 20)
        Me.BtnSetupDeduct.Name = "BtnSetupDeduct"
        Me.BtnSetupDeduct.Size = New System.Drawing.Size(144, 24)
        Me.BtnSetupDeduct.TabIndex = 1
        Me.BtnSetupDeduct.Text = "&Deduction Items"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnSave, Me.btnCancel, Me.btnHome})
        Me.GroupBox2.Location = New System.Drawing.Point(384, 400)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 56)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(16, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "&Save"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(124, 20)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(232, 20)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(88, 24)
        Me.btnHome.TabIndex = 2
        Me.btnHome.Text = "&Home"
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(16, 464)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(712, 8)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 480)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(696, 32)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Enter the company's details, its pay period and its state unemployment rate and wage limit (see the state's guidelines), then Save. Wage Items and Deduction Items set up the company's own pay and deduction descriptions."
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(16, 512)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(712, 8)
        Me.GroupBox5.TabIndex = 25
        Me.GroupBox5.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuSetup})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBacktoMain})
        Me.mnuMain.Text = "&Main"
        '
        'mnuBacktoMain
        '
        Me.mnuBacktoMain.Index = 0
        Me.mnuBacktoMain.Text = "&Back to Main Menu"
        '
        'mnuSetup
        '
        Me.mnuSetup.Index = 1
        Me.mnuSetup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWages, Me.mnuDeductions})
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuWages
        '
        Me.mnuWages.Index = 0
        Me.mnuWages.Text = "&Wage Items"
        '
        'mnuDeductions
        '
        Me.mnuDeductions.Index = 1
        Me.mnuDeductions.Text = "&Deduction Items"
        '
        'frmCompany
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 532)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox5, Me.Label4, Me.GroupBox4, Me.GroupBox2, Me.GroupBox1, Me.grpStateUnemp, Me.grpPayPeriod, Me.grpCompany, Me.GroupBox3, Me.lblTitle, Me.PictureBox1})
        Me.Menu = Me.MainMenu1
        Me.Name = "frmCompany"
        Me.Text = "Company Setup"
        Me.grpCompany.ResumeLayout(False)
        Me.grpPayPeriod.ResumeLayout(False)
        Me.grpStateUnemp.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents dtpLastBiweekly As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuBacktoMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeductions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWages As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSetup As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPayPeriodInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents txtPayPeriodDesc As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSetupWage As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BtnSetupDeduct As System.Windows.Forms.Button
    Friend WithEvents grpCompany As System.Windows.Forms.GroupBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalID As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLocalID As System.Windows.Forms.TextBox
    Friend WithEvents lblZipCode As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblLastBiweekly As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblweekday As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStateID As System.Windows.Forms.TextBox
    Friend WithEvents lblEmployerID As System.Windows.Forms.Label
    Friend WithEvents txtLastBiweekly As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployerID As System.Windows.Forms.TextBox
    Friend WithEvents lblTradeName As System.Windows.Forms.Label
    Friend WithEvents txtTradeName As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents cboWeekDay As System.Windows.Forms.ComboBox
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents grpPayPeriod As System.Windows.Forms.GroupBox
    Friend WithEvents grpStateUnemp As System.Windows.Forms.GroupBox
    Friend WithEvents lblWageLimit As System.Windows.Forms.Label
    Friend WithEvents optWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents lbltaxRate As System.Windows.Forms.Label
    Friend WithEvents txtStateUnempWageLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtStateUnempTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents optMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optSemimonthly As System.Windows.Forms.RadioButton
    Friend WithEvents txtStateUnempWageLimitDesc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtStateUnempTaxRateDesc As System.Windows.Forms.TextBox
    Friend WithEvents optDaily As System.Windows.Forms.RadioButton
    Friend WithEvents optBiWeekly As System.Windows.Forms.RadioButton
End Class
