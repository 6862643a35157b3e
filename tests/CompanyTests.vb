' Company setup, and the wage and deduction items set up from it, driven as the user drives them.
Public Class CompanyTests
    Inherits PayrollFileTest

    Private Function Company() As DataRow
        Return Table("SELECT * FROM Company").Rows(0)
    End Function

    ''' <summary>
    ''' Each Enter call also names the control that focus moves to next. Leaving each box runs its
    ''' validation before Save is clicked. The form is then saved, closed and opened again to check
    ''' that the values come back.
    ''' </summary>
    <Fact>
    Public Sub CompanyDetailsAndWeeklyPeriodAreSavedAndReadBack()
        Dim frm As New frmCompany
        frm.Show()
        Enter(frm.txtCompany, "Acme Tools", frm.txtTradeName)
        Enter(frm.txtCity, "Baltimore", frm.cboState)
        Enter(frm.cboState, "Maryland", frm.txtZipCode)
        Enter(frm.txtStateUnempTaxRate, "2.7", frm.txtStateUnempWageLimit)
        Enter(frm.txtStateUnempWageLimit, "8500", frm.txtCompany)
        ' Picking the weekly option shows the weekday list. Index 5 is stored with its number and
        ' name as "6 - Friday", so the stored number is one more than the index.
        frm.optWeekly.PerformClick()
        frm.cboWeekDay.SelectedIndex = 5
        frm.btnSave.PerformClick()
        ' An empty Messages list means the save raised no prompt or error, and a disabled Save
        ' means no edit is pending.
        Assert.Empty(Messages)
        Assert.False(frm.btnSave.Enabled)
        Dim row As DataRow = Company()
        ' The state is entered by its full name but stored as its two-letter abbreviation. The
        ' weekly choice stores its description in PayPeriodDesc and the weekday text in
        ' PayPeriodInfo.
        Assert.Equal({"Acme Tools", "Baltimore", "MD", "Weekly", "6 - Friday"}, {row("EmployerName"), row("City"), row("State"), row("PayPeriodDesc"), row("PayPeriodInfo")})
        ' The rate and limit come back boxed as Single, so they are compared with F literals; a
        ' boxed Double 2.7 would not equal them.
        Assert.Equal({2.7F, 8500.0F}, {row("StateUnempTaxRate"), row("StateUnempWageLimit")})
        frm.Close()

        ' A new form instance shows that the controls are loaded from the database, not carried
        ' over from the closed form.
        frm = New frmCompany
        frm.Show()
        Assert.Equal("Acme Tools", frm.txtCompany.Text)
        Assert.True(frm.optWeekly.Checked)
        Assert.True(frm.cboWeekDay.Visible)
        Assert.Equal("6 - Friday", frm.cboWeekDay.Text)
        Assert.False(frm.btnSave.Enabled)
    End Sub

    ' Home asks to save; Yes validates (a zero rate and limit are only queried, and No keeps them),
    ' saves and closes.
    <Fact>
    Public Sub HomeSavesBiweeklyPeriodOnYes()
        Dim frm As New frmCompany
        frm.Show()
        Enter(frm.txtCompany, "Acme Tools", frm.txtTradeName)
        frm.optBiWeekly.PerformClick()
        Assert.True(frm.dtpLastBiweekly.Visible)
        frm.dtpLastBiweekly.Value = #3/6/2026#
        ' Answers are taken in the order the prompts appear. The count of three messages shows
        ' that the save prompt is followed by one query each for the zero rate and the zero limit.
        Answers.Enqueue(DialogResult.Yes)
        Answers.Enqueue(DialogResult.No)
        Answers.Enqueue(DialogResult.No)
        frm.btnHome.PerformClick()
        Assert.Equal(3, Messages.Count)
        Assert.Contains("save your changes", Messages(0))
        Assert.Contains("Tax Rate", Messages(1))
        Assert.False(frm.Visible)
        Dim row As DataRow = Company()
        Assert.Equal("Biweekly", row("PayPeriodDesc"))
        ' For a biweekly period, PayPeriodInfo holds the last pay date, so it is read back with
        ' CDate.
        Assert.Equal(#3/6/2026#, CDate(row("PayPeriodInfo")))
        Assert.Equal(0.0F, row("StateUnempTaxRate"))
    End Sub

    ''' <summary>
    ''' The inserted row is the state that Cancel restores: both the typed name and the period
    ''' option go back. Home afterwards finds nothing to save, so it shows no message at all.
    ''' </summary>
    <Fact>
    Public Sub CancelUndoesTheEdits()
        Exec("INSERT INTO Company (ID, EmployerName, PayPeriodDesc) VALUES (1, 'Acme Tools', 'Monthly')")
        Dim frm As New frmCompany
        frm.Show()
        Assert.True(frm.optMonthly.Checked)
        Enter(frm.txtCompany, "Zenith", frm.txtTradeName)
        frm.optDaily.PerformClick()
        Assert.True(frm.btnCancel.Enabled)
        frm.btnCancel.PerformClick()
        Assert.Equal("Acme Tools", frm.txtCompany.Text)
        Assert.True(frm.optMonthly.Checked)
        Assert.False(frm.btnSave.Enabled)
        frm.btnHome.PerformClick()
        Assert.Empty(Messages)
        Assert.Equal({"Acme Tools", "Monthly"}, {Company()("EmployerName"), Company()("PayPeriodDesc")})
    End Sub

    ' The close box asks as Home does: Cancel keeps the form open with the edit, Yes saves it.
    <Fact>
    Public Sub CloseBoxKeepsTheEditOnCancel()
        ' The rate and limit are stored non-zero so that the Yes save raises no zero-value
        ' queries. That leaves the close prompt as the only answer each Close needs.
        Exec("INSERT INTO Company (ID, EmployerName, PayPeriodDesc, StateUnempTaxRate, StateUnempWageLimit) VALUES (1, 'Acme Tools', 'Monthly', 2.7, 8500)")
        Dim frm As New frmCompany
        frm.Show()
        Enter(frm.txtCompany, "Zenith", frm.txtTradeName)
        Answers.Enqueue(DialogResult.Cancel)
        frm.Close()
        Assert.True(frm.Visible)
        Assert.Equal("Zenith", frm.txtCompany.Text)
        Answers.Enqueue(DialogResult.Yes)
        frm.Close()
        Assert.False(frm.Visible)
        Assert.Equal("Zenith", Company()("EmployerName"))
    End Sub

    ''' <summary>
    ''' Leaving the rate box with text sets the error at once. Save checks again, keeps the error,
    ''' shows one input-errors message and leaves Save enabled, and the empty PayPeriodDesc shows
    ''' nothing was stored.
    ''' </summary>
    <Fact>
    Public Sub NonNumericUnemploymentRateIsRefused()
        Dim frm As New frmCompany
        frm.Show()
        Enter(frm.txtCompany, "Acme Tools", frm.txtTradeName)
        frm.optMonthly.PerformClick()
        ' The limit is entered first, with focus going to the rate box, so the rate is the only
        ' wrong value on the form.
        Enter(frm.txtStateUnempWageLimit, "8500", frm.txtStateUnempTaxRate)
        Enter(frm.txtStateUnempTaxRate, "abc", frm.txtStateUnempWageLimit)
        Assert.Equal("Must enter a numeric value.", frm.ErrorProvider1.GetError(frm.txtStateUnempTaxRate))
        frm.btnSave.PerformClick()
        Assert.Equal("Must enter a numeric value.", frm.ErrorProvider1.GetError(frm.txtStateUnempTaxRate))
        Assert.Contains("input errors", Messages.Single)
        Assert.True(frm.btnSave.Enabled)
        Assert.IsType(Of DBNull)(Company()("PayPeriodDesc"))
    End Sub

    ' Opened from Company setup as a dialog: a recommended description picked from the list, another typed.
    <Fact>
    Public Sub WageItemsAreSavedFromCompanySetup()
        Dim company As New frmCompany
        company.Show()
        ' The button opens the wage form as a dialog, so PerformClick below does not return until
        ' the dialog closes. A timer polling every 20 ms finds the visible dialog and drives it
        ' from inside that modal loop.
        Dim drive As New Timer With {.Interval = 20, .Enabled = True}
        AddHandler drive.Tick, Sub()
                                   Dim frm As frmSetupWageItem = Application.OpenForms.OfType(Of frmSetupWageItem).FirstOrDefault
                                   If frm Is Nothing OrElse Not frm.Visible Then Exit Sub
                                   ' The timer is stopped before driving the form so that later
                                   ' ticks do not drive it again while it closes.
                                   drive.Stop()
                                   Try
                                       ' Index 2 of the recommended list goes into the first box
                                       ' through btnDesc1; the assertion below shows it is stored
                                       ' as Tips.
                                       frm.lstDesc.SelectedIndex = 2
                                       frm.btnDesc1.PerformClick()
                                       Enter(frm.txtDesc2, "Mileage", frm.txtDesc3)
                                   Finally
                                       frm.BntCompany.PerformClick()
                                   End Try
                               End Sub
        company.BtnSetupWage.PerformClick()
        drive.Dispose()
        Dim dt As DataTable = Table("SELECT * FROM UDPayrollWages ORDER BY ID")
        ' The wage table holds five rows, one for each description box, whether the box is filled
        ' or not.
        Assert.Equal(5, dt.Rows.Count)
        Assert.Equal({"Tips", "Mileage"}, {dt.Rows(0)("Description"), dt.Rows(1)("Description")})
    End Sub

    ' Each custom wage description box takes the click made on it.
    <Fact>
    Public Sub WageDescriptionBoxesAreUncovered()
        Dim frm As New frmSetupWageItem
        frm.Show()
        For Each box As TextBox In {frm.txtDesc1, frm.txtDesc2, frm.txtDesc3, frm.txtDesc4, frm.txtDesc5}
            ' GetChildAtPoint at each box's centre must return the box itself; a control laid over
            ' the box would be returned instead.
            Assert.Same(box, frm.GetChildAtPoint(New Drawing.Point(box.Left + box.Width \ 2, box.Top + box.Height \ 2)))
        Next
    End Sub

    ''' <summary>
    ''' List entry 1 goes into the first slot through btnDesc1. The stored row shows the limit as a
    ''' Decimal, Taxable and PctOfIncome set, and FICATaxable left false.
    ''' </summary>
    <Fact>
    Public Sub DeductionItemIsSavedWithItsLimitAndFlags()
        Dim frm As New frmSetupDeductItem
        frm.Show()
        frm.lstDesc.SelectedIndex = 1
        frm.btnDesc1.PerformClick()
        Enter(frm.txtLimit1, "1200.5", frm.txtDesc2)
        frm.chkTaxable1.Checked = True
        frm.chkPctIncome1.Checked = True
        frm.BntCompany.PerformClick()
        Assert.False(frm.Visible)
        Dim row As DataRow = Table("SELECT * FROM UDPayrollDeductions WHERE ID = 1").Rows(0)
        Assert.Equal({"Health Insurance", 1200.5D, True, False, True}, {row("Description"), row("AnnualLimit"), row("Taxable"), row("FICATaxable"), row("PctOfIncome")})
    End Sub

    ' A limit that is not a number keeps the form open with the error on the box, and saves nothing.
    <Fact>
    Public Sub NonNumericDeductionLimitIsRefused()
        Dim frm As New frmSetupDeductItem
        frm.Show()
        Enter(frm.txtDesc2, "Union Dues", frm.txtLimit2)
        Enter(frm.txtLimit2, "ten", frm.txtDesc3)
        Assert.Equal("You must enter a number", frm.ErrorProvider1.GetError(frm.txtLimit2))
        frm.BntCompany.PerformClick()
        Assert.True(frm.Visible)
        ' Close is refused as well while the limit is wrong, and the error stays on the box.
        frm.Close()
        Assert.True(frm.Visible)
        Assert.Equal("You must enter a number", frm.ErrorProvider1.GetError(frm.txtLimit2))
        ' Slot 2 still has no description, so neither the button nor the close box saved the typed
        ' text.
        Assert.IsType(Of DBNull)(Table("SELECT * FROM UDPayrollDeductions WHERE ID = 2").Rows(0)("Description"))
    End Sub

    ' Slots already used in payroll history come up locked; Edit unlocks one only on Yes.
    <Fact>
    Public Sub SlotsUsedInPayrollHistoryComeUpLocked()
        ' The archived row fills deduction slot 2 (UD2) and wage slot 3 (UDPay3), so just those
        ' slots come up locked with their Edit buttons on. An unused slot stays editable with its
        ' Edit button off.
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, DateSubmitted, UD2Desc, UD2Val, UDPay3Desc, UDPay3Val) VALUES ('123-45-6789', '2026-03-06 00:00:00', '2026-03-06 10:00:00', 'Union Dues', 10, 'Tips', 50)")
        Dim deduct As New frmSetupDeductItem
        deduct.Show()
        Assert.Equal({False, False, False, True, True}, {deduct.txtDesc2.Enabled, deduct.txtLimit2.Enabled, deduct.chkTaxable2.Enabled, deduct.btnEdit2.Enabled, deduct.txtDesc1.Enabled})
        Assert.False(deduct.btnEdit1.Enabled)
        Answers.Enqueue(DialogResult.Yes)
        deduct.btnEdit2.PerformClick()
        ' Edit warns before unlocking; after Yes, the slot's description, limit and taxable box
        ' are all enabled.
        Assert.Contains("already been associated with payroll data", Messages.Single)
        Assert.True(deduct.txtDesc2.Enabled And deduct.txtLimit2.Enabled And deduct.chkTaxable2.Enabled)

        Dim wage As New frmSetupWageItem
        wage.Show()
        Assert.Equal({False, True, True}, {wage.txtDesc3.Enabled, wage.btnEdit3.Enabled, wage.txtDesc2.Enabled})
        ' No leaves wage slot 3 locked. The total of two messages shows the wage form raised only
        ' its own warning.
        Answers.Enqueue(DialogResult.No)
        wage.btnEdit3.PerformClick()
        Assert.Equal(2, Messages.Count)
        Assert.False(wage.txtDesc3.Enabled)
    End Sub
End Class
