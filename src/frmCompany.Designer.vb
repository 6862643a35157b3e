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
