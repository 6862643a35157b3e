' Lets a user view, edit and add manual year-to-date payroll records. The caller sets strSSN,
' strDate or blnAdd before the form loads. Load, and any Activated event while blnActivated is
' set, call initilizeBinding. That routine builds a query from those settings, refills the single
' shared table mdtReadDB, rebinds every entry box to its columns through the form's
' BindingContext, and sets the navigation buttons for the chosen mode. DataFormat shapes dates and
' money as each bound value is shown. The ColumnChanged handler attached in the constructor stays
' with mdtReadDB across every reload, because that table object is never replaced.
Partial Public Class frmManualData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add mode, set through blnAdd. It selects the add query, turns off navigation, add, delete
    ''' and cancel, and is read again after the table is filled.
    ''' </summary>
    Dim mblnAdd As Boolean
    ''' <summary>
    ''' Kept between calls. If add mode is off and neither strSSN nor strDate is set,
    ''' initilizeBinding runs whatever query this already holds.
    ''' </summary>
    Dim mstrQuery As String
    Dim mstrCnnPayroll As String
    ''' <summary>
    ''' The one table every binding and the ColumnChanged handler point at. It is cleared and
    ''' refilled in place rather than replaced, so those links survive a reload.
    ''' </summary>
    Dim mdtReadDB As New DataTable
    Dim dbh As New DBHelper
    ''' <summary>
    ''' When not empty and add mode is off, this limits the records to one SSN's manual archive
    ''' rows.
    ''' </summary>
    Dim mstrSSN As String
    ''' <summary>
    ''' When not empty and add mode is off, this selects every manual row for that end-of-period
    ''' date. It takes priority over strSSN because its query is built second and overwrites the
    ''' first.
    ''' </summary>
    Dim mstrDate As String

    Dim mblnmsg As Boolean
    ''' <summary>
    ''' True only while Load runs initilizeBinding and selects the first control. Code that reads it
    ''' can tell load-time events from user edits.
    ''' </summary>
    Dim blnLoading As Boolean
    ''' <summary>
    ''' Only tested and cleared by the Activated handler. Setting it to True makes the next
    ''' activation rebuild the bindings once.
    ''' </summary>
    Dim blnActivated As Boolean
    ''' <summary>
    ''' Cleared at the end of a successful rebind, after that routine has written PayPeriodDesc and
    ''' set the date pickers itself.
    ''' </summary>
    Dim mblnSaveData As Boolean
    Dim mblnInputError As Boolean

    ''' <summary>
    ''' The connection string is read once from the DBHelper instance and reused for every later
    ''' fill. The handler is attached here, before any data exists, so it also sees column writes
    ''' made while binding.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        mstrCnnPayroll = dbh.strCnnPayroll
        AddHandler mdtReadDB.ColumnChanged, AddressOf Columnchanged
    End Sub

    ''' <summary>
    ''' Write-only input and must be set before Load. Single quotes in it are doubled when it is
    ''' placed in the query.
    ''' </summary>
    Public WriteOnly Property strSSN() As String
        Set(ByVal Value As String)
            mstrSSN = Value
        End Set
    End Property

    ''' <summary>
    ''' Write-only input that must be set before Load, since initilizeBinding reads it both before
    ''' and after the table is filled.
    ''' </summary>
    Public WriteOnly Property blnAdd() As Boolean
        Set(ByVal Value As Boolean)
            mblnAdd = Value
        End Set
    End Property

    ''' <summary>
    ''' Write-only input used inside a #-delimited date literal. Any # characters are stripped and
    ''' single quotes are doubled before it goes into the query.
    ''' </summary>
    Public WriteOnly Property strDate() As String
        Set(ByVal Value As String)
            mstrDate = Value
        End Set
    End Property

    Friend WithEvents dtpEndPeriod As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Currency manager for mdtReadDB, taken from the form's BindingContext. Because it is
    ''' WithEvents, assigning a new manager moves any Handles-bound event handlers onto that
    ''' manager.
    ''' </summary>
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtGrossIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents txtGrossTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsSick As System.Windows.Forms.TextBox
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsVacation As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsOT As System.Windows.Forms.TextBox
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsRegular As System.Windows.Forms.TextBox
    Friend WithEvents txtPaySalary As System.Windows.Forms.TextBox
    Friend WithEvents txtPaySick As System.Windows.Forms.TextBox
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents txtPayVacation As System.Windows.Forms.TextBox
    Friend WithEvents txtPayOT As System.Windows.Forms.TextBox
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents txtPayRegular As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents txtUDPay5Val As System.Windows.Forms.TextBox
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents txtUDPay4Val As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents txtPayperiodDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay3Val As System.Windows.Forms.TextBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents txtUDPay2Val As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtUDPay1Val As System.Windows.Forms.TextBox
    Friend WithEvents txtIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents txtStateIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents txtMedicareTax As System.Windows.Forms.TextBox
    Friend WithEvents txtSStax As System.Windows.Forms.TextBox
    Friend WithEvents txtUD5Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD4Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD3Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD2Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD1Val As System.Windows.Forms.TextBox
    Friend WithEvents txtDateSubmitted As System.Windows.Forms.TextBox
    Friend WithEvents txtStateUnEmpTax As System.Windows.Forms.TextBox
    Friend WithEvents txtFedUnEmpTax As System.Windows.Forms.TextBox
    Friend WithEvents txtGrossFICATaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtGrossSSTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents dtpStartPeriod As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Bound to DateStartPeriod for display and formatted by DataFormat. The dtpStartPeriod picker
    ''' is set separately from the same column.
    ''' </summary>
    Friend WithEvents txtStartPeriod As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Bound to DateEndPeriod, mirroring txtStartPeriod. The dtpEndPeriod picker is set separately
    ''' in initilizeBinding.
    ''' </summary>
    Friend WithEvents txtEndPeriod As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Closing leaves validation to the active control, as on Windows (Mono's Validate does nothing
    ''' yet). Mono's Form would validate every control: the bound boxes never touched would write
    ''' their shown text back and mark the record changed, and the close would be cancelled.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate()
    End Function

#Region "Form Error and Handling"
    ''' <summary>
    ''' Load builds the first binding with blnLoading raised, so the date picker focus and any
    ''' events fired during binding happen while the flag is True.
    ''' </summary>
    Private Sub frmManualData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.blnLoading = True
        Me.mblnmsg = False
        initilizeBinding()
        'Select first control on the Form
        Me.dtpStartPeriod.Select()
        Me.blnLoading = False
    End Sub

    ''' <summary>
    ''' The rebuild happens only when blnActivated is set. The flag is then reset, so later
    ''' activations just refocus the form until something sets it again.
    ''' </summary>
    Private Sub frmManualData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If blnActivated Then
            initilizeBinding()
        End If
        blnActivated = False
        Me.Focus()
    End Sub

#End Region

#Region "DataBinding Procedures and Code"

    ''' <summary>
    ''' Chooses the query, refills mdtReadDB and, only if rows came back, rebinds the controls. It
    ''' then shows the record counter, loads the UD data, writes Manual into the current row, sets
    ''' both date pickers, recalculates and enables the buttons. If no rows return, the controls,
    ''' counter and buttons keep their earlier state.
    ''' </summary>
    Protected Sub initilizeBinding()

        Try

            ' In add mode, AddManualRecord runs before the fill, and the rows are read from
            ' TempArchiveEditAdd instead of PayrollArchive.
            If mblnAdd = True Then
                Me.lblTitle.Text = "Y-T-D Payroll Data Input (Add)"

                mstrQuery = "SELECT * FROM TempArchiveEditAdd Order By LName, FName"
                AddManualRecord()


            Else

                ' Doubling single quotes keeps the value inside the SQL string literal. For
                ' example, O'Neil becomes O''Neil, which the database reads back as the original
                ' name.
                If mstrSSN <> "" Then
                    mstrQuery = "Select * from PayrollArchive Where SSN ='" & _
                     mstrSSN.Replace("'", "''") & "' AND PayPeriodDesc='Manual' Order By DateSubmitted"
                End If

                ' The value goes between # delimiters, the date-literal form of Access/Jet SQL.
                ' Removing # from it stops the literal from being closed early.
                If mstrDate <> "" Then
                    mstrQuery = "select * from PayrollArchive Where DateEndPeriod =#" & _
                              mstrDate.Replace("#", "").Replace("'", "''") & "# And PayPeriodDesc = 'Manual'" & _
                              " Order by Lname, Fname, DateSubmitted"
                End If

            End If

            ' Clearing first stops a reload from appending rows to those already loaded.
            mdtReadDB.Clear()
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)

            ' An empty result skips all rebinding. Any bindings from an earlier load stay attached
            ' to the now-empty table.
            If mdtReadDB.Rows.Count > 0 Then

                ' Asking the BindingContext for mdtReadDB returns the manager the bindings below
                ' will share, so navigating through it moves every bound box together.
                bmb = Me.BindingContext.Item(mdtReadDB)

                ' Old bindings must go first, because WinForms throws if a second binding is added
                ' to a property that is already bound. It also keeps the Format and Parse handlers
                ' from piling up.
                ClearBinding()
                bmb.SuspendBinding()
                BindControlsToDB()
                bmb.ResumeBinding()
                ' Set again so that bmb_PositionChanged runs after the bindings have shown the new
                ' record: Mono updates the bound boxes in PositionChanged handlers, in order.
                bmb = Me.BindingContext.Item(mdtReadDB)

                ' Position is zero-based, so the first of 5 rows shows as "1 of 5".
                Me.lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)

                Call LoadUDData()

                If (bmb.Count > 0) Then
                    Me.txtPayperiodDesc.Text = "Manual"
                    ' The same value is written into the current row of the table. This raises
                    ' ColumnChanged, so Columnchanged runs here during the load as well as for
                    ' user edits.
                    mdtReadDB.Rows.Item(Me.bmb.Position).Item("PayPeriodDesc") = "Manual"
                End If


                ' The pickers read the row at the manager's current position. A DBNull or non-date
                ' value falls back to the current date and time, so the picker always holds a
                ' valid value.
                If IsDate(mdtReadDB.Rows.Item(Me.bmb.Position).Item("DateStartPeriod")) = True Then
                    Me.dtpStartPeriod.Value = CDate(mdtReadDB.Rows.Item(Me.bmb.Position).Item("DateStartPeriod"))
                Else
                    Me.dtpStartPeriod.Value = Now()
                End If

                If IsDate(mdtReadDB.Rows.Item(Me.bmb.Position).Item("DateEndPeriod")) = True Then
                    Me.dtpEndPeriod.Value = CDate(mdtReadDB.Rows.Item(Me.bmb.Position).Item("DateEndPeriod"))
                Else
                    Me.dtpEndPeriod.Value = Now()
                End If

                ' This also recalculates net pay.
                Call CalcGrossIncome()

                ' Cleared last, after the Manual write, the picker updates and the recalculation
                ' above.
                mblnSaveData = False

                ' Add mode locks the form to the current record: no navigation, no further adds or
                ' deletes, and no cancel.
                If mblnAdd = True Then
                    Me.btnAdd.Enabled = False
                    Me.btnDelete.Enabled = False
                    Me.btnNext.Enabled = False
                    Me.btnPrevious.Enabled = False
                    Me.btnFirst.Enabled = False
                    Me.btnLast.Enabled = False

                    Me.btnCancel.Enabled = False

                Else

                    ' A date-wide list spans many employees, so Add is offered only in the
                    ' single-SSN view.
                    If mstrDate <> "" Then
                        Me.btnAdd.Enabled = False
                    Else
                        Me.btnAdd.Enabled = True
                    End If


                    Me.btnDelete.Enabled = True
                    Me.btnNext.Enabled = True
                    Me.btnPrevious.Enabled = True
                    Me.btnFirst.Enabled = True
                    Me.btnLast.Enabled = True

                    Me.btnCancel.Enabled = False

                End If

            End If

        Catch
            ' Any exception from the query, the fill, the binding or the called routines closes
            ' the form without a message.
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removes the bindings from every control that BindControlsToDB binds, including the checkbox.
    ''' Rebinding after a reload therefore starts from nothing.
    ''' </summary>
    Private Sub ClearBinding()

        Me.txtStartPeriod.DataBindings.Clear()
        Me.txtEndPeriod.DataBindings.Clear()
        Me.txtDateSubmitted.DataBindings.Clear()
        Me.txtPayperiodDesc.DataBindings.Clear()
        Me.txtLname.DataBindings.Clear()
        Me.txtFName.DataBindings.Clear()
        Me.txtMInit.DataBindings.Clear()
        Me.txtSSN.DataBindings.Clear()

        Me.txtSalaryAnnual.DataBindings.Clear()
        Me.txtPayHourly.DataBindings.Clear()
        Me.txtOTMultiplier.DataBindings.Clear()

        Me.txtHrsRegular.DataBindings.Clear()
        Me.txtHrsOT.DataBindings.Clear()
        Me.txtHrsVacation.DataBindings.Clear()
        Me.txtHrsSick.DataBindings.Clear()

        Me.txtGrossTaxableIncome.DataBindings.Clear()
        Me.txtGrossFICATaxableIncome.DataBindings.Clear()
        Me.txtGrossSSTaxableIncome.DataBindings.Clear()

        Me.txtPaySalary.DataBindings.Clear()
        Me.txtPayRegular.DataBindings.Clear()
        Me.txtPayOT.DataBindings.Clear()
        Me.txtPayVacation.DataBindings.Clear()
        Me.txtPaySick.DataBindings.Clear()

        Me.txtIncomeTax.DataBindings.Clear()
        Me.txtSStax.DataBindings.Clear()
        Me.txtMedicareTax.DataBindings.Clear()
        Me.txtStateIncomeTax.DataBindings.Clear()
        Me.txtFedUnEmpTax.DataBindings.Clear()
        Me.txtStateUnEmpTax.DataBindings.Clear()


        Me.txtUD1Val.DataBindings.Clear()
        Me.txtUD2Val.DataBindings.Clear()
        Me.txtUD3Val.DataBindings.Clear()
        Me.txtUD4Val.DataBindings.Clear()
        Me.txtUD5Val.DataBindings.Clear()

        Me.txtUDPay1Val.DataBindings.Clear()
        Me.txtUDPay2Val.DataBindings.Clear()
        Me.txtUDPay3Val.DataBindings.Clear()
        Me.txtUDPay4Val.DataBindings.Clear()
        Me.txtUDPay5Val.DataBindings.Clear()

        Me.chkSalary.DataBindings.Clear()

    End Sub

    ''' <summary>
    ''' Binds each box's Text, and the checkbox's Checked, to a column of mdtReadDB. The bindings
    ''' that need formatting are kept in bndFormat so DataFormat and DataParse can be attached to
    ''' them. Text bindings left out of the array, such as names, hours and OTMultiplier, show raw
    ''' column values.
    ''' </summary>
    Private Sub BindControlsToDB()

        ' Indexes 0 to 28 are filled below, with 27 and 28 placed out of order for the FICA and SS
        ' gross boxes.
        Dim bndFormat(29) As Binding

        bndFormat(0) = Me.txtStartPeriod.DataBindings.Add("text", mdtReadDB, "DateStartPeriod")
        bndFormat(1) = Me.txtEndPeriod.DataBindings.Add("text", mdtReadDB, "DateEndPeriod")

        Me.txtDateSubmitted.DataBindings.Add("text", mdtReadDB, "DateSubmitted")
        Me.txtPayperiodDesc.DataBindings.Add("text", mdtReadDB, "PayperiodDesc")
        Me.txtLname.DataBindings.Add("text", mdtReadDB, "Lname")
        Me.txtFName.DataBindings.Add("text", mdtReadDB, "Fname")
        Me.txtMInit.DataBindings.Add("text", mdtReadDB, "Minit")
        bndFormat(2) = Me.txtSSN.DataBindings.Add("text", mdtReadDB, "SSN")

        bndFormat(3) = Me.txtSalaryAnnual.DataBindings.Add("text", mdtReadDB, "SalaryAnnual")
        bndFormat(4) = Me.txtPayHourly.DataBindings.Add("text", mdtReadDB, "Payrate_Hr")
        Me.txtOTMultiplier.DataBindings.Add("text", mdtReadDB, "OTMultiplier")

        Me.txtHrsRegular.DataBindings.Add("text", mdtReadDB, "HrsRegular")
        Me.txtHrsOT.DataBindings.Add("text", mdtReadDB, "HrsOT")
        Me.txtHrsVacation.DataBindings.Add("text", mdtReadDB, "Hrsvacation")
        Me.txtHrsSick.DataBindings.Add("text", mdtReadDB, "HrsSick")

        bndFormat(5) = Me.txtGrossTaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossTaxableIncome")
        bndFormat(27) = Me.txtGrossFICATaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossFICATaxableIncome")
        bndFormat(28) = Me.txtGrossSSTaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossSSTaxableIncome")

        bndFormat(6) = Me.txtPaySalary.DataBindings.Add("text", mdtReadDB, "PaySalary")
        bndFormat(7) = Me.txtPayRegular.DataBindings.Add("text", mdtReadDB, "PayRegular")
        bndFormat(8) = Me.txtPayOT.DataBindings.Add("text", mdtReadDB, "PayOT")
        bndFormat(9) = Me.txtPayVacation.DataBindings.Add("text", mdtReadDB, "Payvacation")
        bndFormat(10) = Me.txtPaySick.DataBindings.Add("text", mdtReadDB, "PaySick")

        bndFormat(11) = Me.txtIncomeTax.DataBindings.Add("text", mdtReadDB, "IncomeTax")
        bndFormat(12) = Me.txtSStax.DataBindings.Add("text", mdtReadDB, "SSTax")
        bndFormat(13) = Me.txtMedicareTax.DataBindings.Add("text", mdtReadDB, "MedicareTax")
        bndFormat(14) = Me.txtStateIncomeTax.DataBindings.Add("text", mdtReadDB, "StateIncomeTax")
        bndFormat(15) = Me.txtFedUnEmpTax.DataBindings.Add("text", mdtReadDB, "FederalUnEmpTax")
        bndFormat(16) = Me.txtStateUnEmpTax.DataBindings.Add("text", mdtReadDB, "StateUnEmpTax")

        bndFormat(17) = Me.txtUD1Val.DataBindings.Add("text", mdtReadDB, "UD1Val")
        bndFormat(18) = Me.txtUD2Val.DataBindings.Add("text", mdtReadDB, "UD2Val")
        bndFormat(19) = Me.txtUD3Val.DataBindings.Add("text", mdtReadDB, "UD3Val")
        bndFormat(20) = Me.txtUD4Val.DataBindings.Add("text", mdtReadDB, "UD4Val")
        bndFormat(21) = Me.txtUD5Val.DataBindings.Add("text", mdtReadDB, "UD5Val")

        bndFormat(22) = Me.txtUDPay1Val.DataBindings.Add("text", mdtReadDB, "UDPay1Val")
        bndFormat(23) = Me.txtUDPay2Val.DataBindings.Add("text", mdtReadDB, "UDPay2Val")
        bndFormat(24) = Me.txtUDPay3Val.DataBindings.Add("text", mdtReadDB, "UDPay3Val")
        bndFormat(25) = Me.txtUDPay4Val.DataBindings.Add("text", mdtReadDB, "UDPay4Val")
        bndFormat(26) = Me.txtUDPay5Val.DataBindings.Add("text", mdtReadDB, "UDPay5Val")

        ' The only Checked binding. It is kept out of bndFormat, so no Format or Parse handler
        ' touches the Salary value.
        Me.chkSalary.DataBindings.Add("checked", mdtReadDB, "Salary")

        Dim i As Integer

        ' Covers every index assigned above. The bindings are new objects created on each rebind,
        ' so each one gets exactly one Format handler and one Parse handler.
        For i = 0 To 28
            AddHandler bndFormat(i).Format, AddressOf DataFormat
            AddHandler bndFormat(i).Parse, AddressOf DataParse
        Next

    End Sub

    ''' <summary>
    ''' Runs whenever a bound column value is pushed to its control. It finds the control by
    ''' reference and rewrites e.Value in place. Every If is tested in turn, and a binding whose
    ''' control matches no test, such as the SSN box, passes through unchanged.
    ''' </summary>
    Private Sub DataFormat(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)

        If CType(sender, Binding).Control Is Me.txtEndPeriod Then
            If IsDate(e.Value) Then
                ' MM/dd/yyyy gives a two-digit month and day and a four-digit year. The /
                ' separator is replaced by the current culture's date separator. Values that are
                ' not dates, including DBNull, are left as they are.
                e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
            End If
        End If

        ' Applies the same date handling as the end-period box to the start-period binding.
        If CType(sender, Binding).Control Is Me.txtStartPeriod Then
            If IsDate(e.Value) Then
                e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
            End If
        End If

        ' A non-numeric value, such as DBNull or empty text, is first turned into 0, so the CDbl
        ' call after it cannot fail on it.
        If CType(sender, Binding).Control Is Me.txtSalaryAnnual Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            ' The F format is fixed-point, using the culture's default number of decimals, which
            ' is usually two. So 1234.5 shows as 1234.50 and DBNull shows as 0.00.
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' The hourly rate box is bound to Payrate_Hr and receives the same zero-then-fixed-point
        ' treatment.
        If CType(sender, Binding).Control Is Me.txtPayHourly Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtGrossIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtGrossTaxableIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtGrossFICATaxableIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtGrossSSTaxableIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtNetIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' Each pay box below uses the same pattern: anything non-numeric shows as 0.00, and
        ' numbers appear in fixed-point form.
        If CType(sender, Binding).Control Is Me.txtPaySalary Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtPayRegular Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtPayOT Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtPayVacation Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtGrossTaxableIncome Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtPaySick Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' The tax boxes follow the same rule, so a missing tax amount displays as 0.00 instead of
        ' blank.
        If CType(sender, Binding).Control Is Me.txtIncomeTax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtSStax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtMedicareTax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtStateIncomeTax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' The five UD value boxes each use the same numeric display rule as the pay boxes.
        If CType(sender, Binding).Control Is Me.txtUD1Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUD2Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUD3Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUD4Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUD5Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' The five UDPay value boxes each use the same numeric display rule as the UD boxes.
        If CType(sender, Binding).Control Is Me.txtUDPay1Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUDPay2Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUDPay3Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUDPay4Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        If CType(sender, Binding).Control Is Me.txtUDPay5Val Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' Federal unemployment tax, bound at index 15, uses the same coercion to 0 and fixed-point
        ' display.
        If CType(sender, Binding).Control Is Me.txtFedUnEmpTax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

        ' State unemployment tax, the last entry in the chain, follows the same rule. It is one of
        ' the 29 bindings in bndFormat that every shown value passes through.
        If CType(sender, Binding).Control Is Me.txtStateUnEmpTax Then
            If IsNumeric(e.Value) = False Then
                e.Value = 0
            End If
            e.Value = CDbl(e.Value).ToString("F")
        End If

    End Sub

#End Region


End Class
