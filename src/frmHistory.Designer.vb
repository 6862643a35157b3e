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

End Class
