' Shows archived payroll rows one at a time for an end-of-period date picked from a list. The two
' option buttons split the archive into rows marked Manual and all others. Each one refills the
' date list newest first and then calls InitilizeBinding. InitilizeBinding queries the archive
' into one shared DataTable and rebinds every box to it through a single BindingManagerBase, with
' DataFormat formatting dates, the SSN and money. The navigation buttons move that manager's
' Position, then LoadUDData copies the current row's user-defined captions, which are not bound,
' while PositionChanged keeps the record counter current.
Imports System.ComponentModel


Partial Public Class frmHistory
    Dim mstrQuery As String
    Dim mstrCnnPayroll As String
    ''' <summary>
    ''' Written by cboPayrollDates_SelectedIndexChanged and read by InitilizeBinding and
    ''' btnEdit_Click, so the editors always get the date whose rows are on screen.
    ''' </summary>
    Dim mstrDate As String
    ''' <summary>
    ''' The one table every control binds to. It is cleared and refilled in place rather than
    ''' replaced, so BindingContext keeps returning the same manager for it across reloads.
    ''' </summary>
    Dim mdtReadDB As New DataTable
    Dim dbh As New DBHelper
    Dim blnEdit As Boolean
    ''' <summary>
    ''' Declared WithEvents, so assigning a manager in InitilizeBinding also wires
    ''' bmb_PositionChanged to it.
    ''' </summary>
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mstrCnnPayroll = dbh.strCnnPayroll
    End Sub

    Private Sub frmHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnEdit = False
        btnEdit.Enabled = False
        btnPrevious.Enabled = False
        btnNext.Enabled = False
        btnFirst.Enabled = False
        btnLast.Enabled = False
        lblRecord.Text = (String.Format("{0} of {1}", 0, 0))
        ' Checking the payroll option raises optPayroll_CheckedChanged when it was not already
        ' checked, which fills the date list and binds the newest date; the buttons turned off
        ' above stay off until that load finds rows.
        optPayroll.Checked = True
    End Sub

    Protected Sub InitilizeBinding()
        Try
            ' A non-date mstrDate, such as the blank text of an empty list, skips the query. The
            ' previous rows are cleared, and the buttons turned off, in the Else below.
            If IsDate(mstrDate) Then

                ' The # delimiters make mstrDate a date literal in the database's SQL, which is
                ' why it must first pass IsDate. Ordering by name and then submission date fixes
                ' the order the navigation buttons walk.
                If optManual.Checked Then
                    'filter by date item was created
                    mstrQuery = "SELECT * FROM PayrollArchive  WHERE DateEndPeriod =#" & mstrDate & "# And PayPeriodDesc = 'Manual' " & " Order By LName, FName, MInit, DateSubmitted"
                Else
                    'filter by date item was checked by someone
                    mstrQuery = "SELECT * FROM PayrollArchive WHERE DateEndPeriod =#" & mstrDate & "# AND PayPeriodDesc <>'Manual' " & " Order By LName, FName, MInit, DateSubmitted"
                End If

                mdtReadDB.Clear()
                dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)
                bmb = Me.BindingContext(mdtReadDB)
                ' Adding a second binding to the same control property throws ArgumentException,
                ' which the Catch below turns into closing the form, so the old bindings must go
                ' before BindControlsToDB runs again.
                ClearBinding()
                ' Binding is suspended while the bindings are built, so controls are not pushed
                ' half-bound values. Refresh then shows the current row, which Mono's ResumeBinding
                ' alone does not.
                bmb.SuspendBinding()
                BindControlsToDB()
                bmb.ResumeBinding()
                CType(bmb, CurrencyManager).Refresh()
                ' Set here as well as in bmb_PositionChanged, because after a reload the position
                ' can stay at 0 and raise no event; a fresh load of 5 rows reads 1 of 5, an empty
                ' one (position -1) reads 0 of 0.
                lblRecord.Text = (String.Format("{0} of {1}", bmb.Position + 1, bmb.Count))
                Call LoadUDData()
                ' All five buttons go on or off together; stepping past either end is left to the
                ' manager, whose Position setter clamps to the first or last row.
                If bmb.Count <= 0 Then
                    btnEdit.Enabled = False
                    btnPrevious.Enabled = False
                    btnNext.Enabled = False
                    btnFirst.Enabled = False
                    btnLast.Enabled = False
                Else
                    btnEdit.Enabled = True
                    btnPrevious.Enabled = True
                    btnNext.Enabled = True
                    btnFirst.Enabled = True
                    btnLast.Enabled = True
                End If
            Else
                mdtReadDB.Clear()
                btnEdit.Enabled = False
                btnPrevious.Enabled = False
                btnNext.Enabled = False
                btnFirst.Enabled = False
                btnLast.Enabled = False
            End If
        Catch
            ' Any failure here, such as a failed query or a bad binding, closes the whole form
            ' rather than showing a message.
            Call Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Must remove exactly the bindings BindControlsToDB adds, so a field added there needs a
    ''' matching line here.
    ''' </summary>
    Private Sub ClearBinding()
        txtDateStartPeriod.DataBindings.Clear()
        txtDateEndPeriod.DataBindings.Clear()
        txtDateLastEdit.DataBindings.Clear()
        txtDateSubmitted.DataBindings.Clear()

        txtPayperiodDesc.DataBindings.Clear()

        txtLname.DataBindings.Clear()
        txtFName.DataBindings.Clear()
        txtMInit.DataBindings.Clear()
        txtSSN.DataBindings.Clear()
        txtSalaryAnnual.DataBindings.Clear()
        txtPayHourly.DataBindings.Clear()
        txtOTMultiplier.DataBindings.Clear()
        txtHrsRegular.DataBindings.Clear()
        txtHrsOT.DataBindings.Clear()
        txtHrsVacation.DataBindings.Clear()
        txtHrsSick.DataBindings.Clear()
        txtGrossIncome.DataBindings.Clear()
        txtGrossTaxableIncome.DataBindings.Clear()
        txtGrossFICATaxableIncome.DataBindings.Clear()
        txtGrossSSTaxableIncome.DataBindings.Clear()
        txtNetIncome.DataBindings.Clear()

        txtPaySalary.DataBindings.Clear()
        txtPayRegular.DataBindings.Clear()
        txtPayOT.DataBindings.Clear()
        txtPayVacation.DataBindings.Clear()
        txtPaySick.DataBindings.Clear()
        txtIncomeTax.DataBindings.Clear()
        txtSStax.DataBindings.Clear()
        txtMedicareTax.DataBindings.Clear()
        txtStateIncomeTax.DataBindings.Clear()
        txtFedUnEmpTax.DataBindings.Clear()
        txtStateUnEmpTax.DataBindings.Clear()

        txtUD1Val.DataBindings.Clear()
        txtUD2Val.DataBindings.Clear()
        txtUD3Val.DataBindings.Clear()
        txtUD4Val.DataBindings.Clear()
        txtUD5Val.DataBindings.Clear()

        txtUDPay1Val.DataBindings.Clear()
        txtUDPay2Val.DataBindings.Clear()
        txtUDPay3Val.DataBindings.Clear()
        txtUDPay4Val.DataBindings.Clear()
        txtUDPay5Val.DataBindings.Clear()
        chkSalary.DataBindings.Clear()

    End Sub

    Private Sub BindControlsToDB()

        ' Holds only the bindings that need DataFormat. Indexes 0 to 30 are filled, not in field
        ' order (29 and 30 are the FICA and SS taxable fields), and the loop at the end hooks each
        ' one.
        Dim bndFormat(31) As Binding

        '********Bind to Payroll txtBoxes with Records*****
        bndFormat(0) = txtDateStartPeriod.DataBindings.Add("text", mdtReadDB, "DateStartPeriod")
        ' Only the two period dates get the date format in DataFormat. Last edit and submitted
        ' dates are not stored in bndFormat, so they show as the raw value text.
        bndFormat(1) = txtDateEndPeriod.DataBindings.Add("text", mdtReadDB, "DateEndPeriod")
        txtDateLastEdit.DataBindings.Add("text", mdtReadDB, "DateLastEdit")
        txtDateSubmitted.DataBindings.Add("text", mdtReadDB, "DateSubmitted")

        txtPayperiodDesc.DataBindings.Add("text", mdtReadDB, "PayperiodDesc")

        ' Names, the OT multiplier and hour counts get no Format handler and show the column's
        ' default text.
        txtLname.DataBindings.Add("text", mdtReadDB, "Lname")
        txtFName.DataBindings.Add("text", mdtReadDB, "Fname")
        txtMInit.DataBindings.Add("text", mdtReadDB, "Minit")
        bndFormat(2) = txtSSN.DataBindings.Add("text", mdtReadDB, "SSN")
        bndFormat(3) = txtSalaryAnnual.DataBindings.Add("text", mdtReadDB, "SalaryAnnual")
        bndFormat(4) = txtPayHourly.DataBindings.Add("text", mdtReadDB, "Payrate_Hr")
        txtOTMultiplier.DataBindings.Add("text", mdtReadDB, "OTMultiplier")
        txtHrsRegular.DataBindings.Add("text", mdtReadDB, "HrsRegular")
        txtHrsOT.DataBindings.Add("text", mdtReadDB, "HrsOT")
        txtHrsVacation.DataBindings.Add("text", mdtReadDB, "Hrsvacation")
        txtHrsSick.DataBindings.Add("text", mdtReadDB, "HrsSick")
        bndFormat(5) = txtGrossIncome.DataBindings.Add("text", mdtReadDB, "GrossIncome")
        bndFormat(6) = txtGrossTaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossTaxableIncome")

        'New
        bndFormat(29) = txtGrossFICATaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossFICATaxableIncome")
        bndFormat(30) = txtGrossSSTaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossSSTaxableIncome")
        '/New

        bndFormat(7) = txtNetIncome.DataBindings.Add("text", mdtReadDB, "NetIncome")

        bndFormat(8) = txtPaySalary.DataBindings.Add("text", mdtReadDB, "PaySalary")
        bndFormat(9) = txtPayRegular.DataBindings.Add("text", mdtReadDB, "PayRegular")
        bndFormat(10) = txtPayOT.DataBindings.Add("text", mdtReadDB, "PayOT")
        bndFormat(11) = txtPayVacation.DataBindings.Add("text", mdtReadDB, "Payvacation")
        bndFormat(12) = txtPaySick.DataBindings.Add("text", mdtReadDB, "PaySick")
        bndFormat(13) = txtIncomeTax.DataBindings.Add("text", mdtReadDB, "IncomeTax")
        bndFormat(14) = txtSStax.DataBindings.Add("text", mdtReadDB, "SSTax")
        bndFormat(15) = txtMedicareTax.DataBindings.Add("text", mdtReadDB, "MedicareTax")
        bndFormat(16) = txtStateIncomeTax.DataBindings.Add("text", mdtReadDB, "StateIncomeTax")
        bndFormat(17) = txtFedUnEmpTax.DataBindings.Add("text", mdtReadDB, "FederalUnEmpTax")
        bndFormat(18) = txtStateUnEmpTax.DataBindings.Add("text", mdtReadDB, "StateUnEmpTax")

        bndFormat(19) = txtUD1Val.DataBindings.Add("text", mdtReadDB, "UD1Val")
        bndFormat(20) = txtUD2Val.DataBindings.Add("text", mdtReadDB, "UD2Val")
        bndFormat(21) = txtUD3Val.DataBindings.Add("text", mdtReadDB, "UD3Val")
        bndFormat(22) = txtUD4Val.DataBindings.Add("text", mdtReadDB, "UD4Val")
        bndFormat(23) = txtUD5Val.DataBindings.Add("text", mdtReadDB, "UD5Val")

        bndFormat(24) = txtUDPay1Val.DataBindings.Add("text", mdtReadDB, "UDPay1Val")
        bndFormat(25) = txtUDPay2Val.DataBindings.Add("text", mdtReadDB, "UDPay2Val")
        bndFormat(26) = txtUDPay3Val.DataBindings.Add("text", mdtReadDB, "UDPay3Val")
        bndFormat(27) = txtUDPay4Val.DataBindings.Add("text", mdtReadDB, "UDPay4Val")
        bndFormat(28) = txtUDPay5Val.DataBindings.Add("text", mdtReadDB, "UDPay5Val")

        ' Binds the Checked property rather than text, so the Salary column must hold values
        ' convertible to Boolean.
        chkSalary.DataBindings.Add("checked", mdtReadDB, "Salary")

        'add format eventlisteners  SSN,Payrates, and Incometaxes
        For i As Integer = 0 To 30
            ' Handlers are attached after the bindings exist but while binding is suspended, so
            ' the first values pushed by ResumeBinding and Refresh already pass through
            ' DataFormat.
            AddHandler bndFormat(i).Format, AddressOf DataFormat
        Next
    End Sub

    ''' <summary>
    ''' Shared Format handler; it picks the conversion by comparing the binding's control by
    ''' reference. Assigning a string to e.Value replaces only the displayed text, while the table
    ''' keeps the raw value. A value left untouched shows its default conversion.
    ''' </summary>
    Private Sub DataFormat(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        ' An empty column (DBNull), such as the hourly rate of a salaried employee, shows blank.
        If IsDBNull(e.Value) Then Exit Sub
        If CType(sender, Binding).Control Is txtDateEndPeriod Then
            ' MM/dd/yyyy pads month and day to two digits, so day 3 of month 1 shows as 01/03
            ' followed by the four-digit year.
            If IsDate(e.Value) Then e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
        End If

        If CType(sender, Binding).Control Is txtDateStartPeriod Then
            If IsDate(e.Value) Then e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
        End If

        If CType(sender, Binding).Control Is txtSSN Then
            ' Each 0 keeps its digit, so 012345678 shows as 012-34-5678.
            If IsNumeric(e.Value) Then e.Value = CType(e.Value, Double).ToString("000-00-0000")
        End If

        If CType(sender, Binding).Control Is txtSalaryAnnual Then
            ' "C" follows the current culture's currency format, so under en-US 1234.5 shows as
            ' $1,234.50.
            If IsNumeric(e.Value) Then e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPayHourly Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtGrossIncome Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtGrossTaxableIncome Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        'New
        If CType(sender, Binding).Control Is txtGrossFICATaxableIncome Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtGrossSSTaxableIncome Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        '/New

        If CType(sender, Binding).Control Is txtNetIncome Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPaySalary Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPayRegular Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPayOT Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPayVacation Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtPaySick Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtIncomeTax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtSStax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtMedicareTax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtStateIncomeTax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtFedUnEmpTax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtStateUnEmpTax Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If


        ' The ten user-defined value boxes are shown as money too; their captions are not bound
        ' and come from LoadUDData.
        If CType(sender, Binding).Control Is txtUD1Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUD2Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUD3Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUD4Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUD5Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

        If CType(sender, Binding).Control Is txtUDPay1Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUDPay2Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUDPay3Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUDPay4Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If
        If CType(sender, Binding).Control Is txtUDPay5Val Then
            e.Value = CType(e.Value, Double).ToString("C")
        End If

    End Sub


    ''' <summary>
    ''' Copies the unbound caption columns from the row at bmb.Position, which indexes
    ''' mdtReadDB.Rows directly while the table's view is unsorted and unfiltered, as here. With no
    ''' rows, the labels keep their earlier text.
    ''' </summary>
    Private Sub LoadUDData()
        If bmb.Count > 0 Then
            lblUD1.Text = mdtReadDB.Rows(bmb.Position).Item("UD1Desc").ToString
            lblUD2.Text = mdtReadDB.Rows(bmb.Position).Item("UD2Desc").ToString
            lblUD3.Text = mdtReadDB.Rows(bmb.Position).Item("UD3Desc").ToString
            lblUD4.Text = mdtReadDB.Rows(bmb.Position).Item("UD4Desc").ToString
            lblUD5.Text = mdtReadDB.Rows(bmb.Position).Item("UD5Desc").ToString
        End If
        If bmb.Count > 0 Then
            lblUDWage1.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay1Desc").ToString
            lblUDWage2.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay2Desc").ToString
            lblUDWage3.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay3Desc").ToString
            lblUDWage4.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay4Desc").ToString
            lblUDWage5.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay5Desc").ToString
        End If

        ' A value box shows only when its caption has text after Trim, so a caption of spaces
        ' hides it just as an empty one does.
        If Len(Trim(lblUDWage1.Text)) = 0 Then
            'No UDPayDesc on form
            txtUDPay1Val.Visible = False
        Else
            txtUDPay1Val.Visible = True
        End If

        If Len(Trim(lblUDWage2.Text)) = 0 Then
            'No UDPay2Val on form
            txtUDPay2Val.Visible = False
        Else
            txtUDPay2Val.Visible = True
        End If

        If Len(Trim(lblUDWage3.Text)) = 0 Then
            'No UDPay3Val on form
            txtUDPay3Val.Visible = False
        Else
            txtUDPay3Val.Visible = True
        End If

        If Len(Trim(lblUDWage4.Text)) = 0 Then
            'No UDPay4Val on form
            txtUDPay4Val.Visible = False
        Else
            txtUDPay4Val.Visible = True
        End If

        If Len(Trim(lblUDWage5.Text)) = 0 Then
            'No UDPay5Val on form
            txtUDPay5Val.Visible = False
        Else
            txtUDPay5Val.Visible = True
        End If

        ' The same rule applies to the five UD values as to the UD pay values above.
        If Len(Trim(lblUD1.Text)) = 0 Then
            'No UD1Val on form
            txtUD1Val.Visible = False
        Else
            txtUD1Val.Visible = True
        End If

        If Len(Trim(lblUD2.Text)) = 0 Then
            'No UD2Val on form
            txtUD2Val.Visible = False
        Else
            txtUD2Val.Visible = True
        End If

        If Len(Trim(lblUD3.Text)) = 0 Then
            'No UD3Val on form
            txtUD3Val.Visible = False
        Else
            txtUD3Val.Visible = True
        End If

        If Len(Trim(lblUD4.Text)) = 0 Then
            'No UD4Val on form
            txtUD4Val.Visible = False
        Else
            txtUD4Val.Visible = True
        End If

        If Len(Trim(lblUD5.Text)) = 0 Then
            'No UD5Val on form
            txtUD5Val.Visible = False
        Else
            txtUD5Val.Visible = True
        End If

    End Sub

    Private Sub frmHistory_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' Closing leaves validation to the active control, as on Windows (Mono's Validate does nothing
    ''' yet). Mono's Form would validate every control, and the currency boxes, whose shown text
    ''' can't be written back, would stop the close.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate()
    End Function

    Private Sub BntHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntHome.Click
        Call Me.Close()
    End Sub

    'method to amove thur archive db view
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Each navigation button moves the shared manager and then reloads the captions, since
        ' PositionChanged only updates the counter.
        bmb.Position = 0
        Call LoadUDData()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' At the first row this asks for -1, which the manager clamps back to 0, so no extra guard
        ' is needed.
        bmb.Position -= 1
        Call LoadUDData()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        bmb.Position += 1
        Call LoadUDData()
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' With no rows this would ask for -1, but all navigation buttons are disabled then.
        bmb.Position = bmb.Count - 1
        Call LoadUDData()
    End Sub

    Private Sub bmb_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bmb.PositionChanged
        'Find count on form
        lblRecord.Text = (String.Format("{0} of {1}", bmb.Position + 1, bmb.Count))
    End Sub


    Private Sub mnuBacktomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBacktomain.Click
        ' Menu items reuse the button handlers, so closing and editing behave the same from either
        ' place.
        Call BntHome_Click(sender, e)
    End Sub

    Private Sub mnuEditHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditHistory.Click
        Call btnEdit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The Manual option opens frmManualData and otherwise frmPayroll in edit mode, each given the
    ''' current date and shown modally. The archive is queried again only after the editor closes,
    ''' so changes made there show here.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        'New
        blnEdit = True
        If optManual.Checked Then
            Dim f As New frmManualData()
            f.strDate = mstrDate
            f.ShowDialog()
            f.Dispose()

        End If

        If optPayroll.Checked Then
            Dim f As New frmPayroll()
            f.strDate = mstrDate
            f.blnEdit = True
            f.ShowDialog()
            f.Dispose()
        End If
        Call InitilizeBinding()

    End Sub

    Private Sub cboPayrollDates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayrollDates.SelectedIndexChanged
        ' The list text is the m/d/yyyy DateEnd column; InitilizeBinding checks the result with
        ' IsDate before using it.
        mstrDate = Format(cboPayrollDates.Text, "Short Date")
        ' The option handlers disable the list while they replace its DataSource, so the selection
        ' changes that causes skip the reload here, and they call InitilizeBinding once
        ' themselves.
        If cboPayrollDates.Enabled = True Then
            InitilizeBinding()
        End If
    End Sub

    Private Sub optPayroll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPayroll.CheckedChanged
        If optPayroll.Checked = True Then
            Dim dt As New DataTable
            Dim strQuery As String
            ' DISTINCT over the real date and its m/d/yyyy text gives one entry per end-of-period
            ' date, newest first, so index 0 below selects the latest period.
            strQuery = "SELECT DISTINCT DateEndPeriod, format( DateEndPeriod, 'm/d/yyyy') as DateEnd " & _
            "FROM PayrollArchive WHERE PayperiodDesc <> 'Manual' ORDER BY  DateEndPeriod DESC"
            dbh.GetTable(dt, strQuery, mstrCnnPayroll)

            With cboPayrollDates
                .Enabled = False
                .DisplayMember = "DateEnd"
                .ValueMember = "DateEnd"
                .DataSource = dt
                If dt.Rows.Count > 0 Then
                    .SelectedIndex = 0
                Else
                    ' With no dates the list text is blanked, leaving nothing selected to query.
                    .Text = ""
                End If
                .Enabled = True
            End With

            Call InitilizeBinding()
        End If
    End Sub

    Private Sub optManual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optManual.CheckedChanged
        If optManual.Checked Then
            Dim dt As New DataTable
            Dim strQuery As String
            ' The same list as for payroll but limited to Manual rows, matching the split
            ' InitilizeBinding applies to its query.
            strQuery = "SELECT DISTINCT DateEndPeriod, format( DateEndPeriod, 'm/d/yyyy') as DateEnd " & _
            "FROM PayrollArchive WHERE PayperiodDesc ='Manual' ORDER BY  DateEndPeriod DESC"
            dbh.GetTable(dt, strQuery, mstrCnnPayroll)

            With cboPayrollDates
                .Enabled = False
                .DisplayMember = "DateEnd"
                .ValueMember = "DateEnd"
                .DataSource = dt
                If dt.Rows.Count > 0 Then
                    .SelectedIndex = 0
                Else
                    .Text = ""
                End If
                .Enabled = True
            End With
            Call InitilizeBinding()
        End If
    End Sub


End Class
