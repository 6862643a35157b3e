' Loads payroll rows into one shared table and binds the form's boxes to its columns, so each
' record can be viewed and edited. In edit mode (blnEdit, then strDate, set before the form loads)
' the rows come from PayrollArchive for one period end date. Otherwise they come from
' TempWageData. Load calls InitilizeBinding, which fills mdtReadDB and the employee pickers,
' clears and rebuilds every binding through ClearBinding and BindControlsToDB, then recalculates
' and sets the buttons. The currency manager bmb and the mode flags are shared with the form's
' other members.
Option Compare Text

Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Imports RichTextBoxPrintCtrl 'import print control


Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    'Declare data access objects

    'From main form
    Dim mdtReadDB As New DataTable
    Dim mdtStates As New DataTable
    ''' <summary>
    ''' Name and SSN list behind cboEmployeeSelect, refilled on each InitilizeBinding run with the
    ''' same filter and order as mdtReadDB.
    ''' </summary>
    Dim mdtemployeeselect As New DataTable
    Dim dtDeductions As New DataTable
    Dim dtWageDesc As New DataTable
    ''' <summary>
    ''' Provides the payroll connection string and the GetTable call that fills every table in this
    ''' form.
    ''' </summary>
    Dim dbh As New DBHelper

    ''' <summary>
    ''' Only the setter is used here: it stores mblnEdit, which InitilizeBinding reads to choose
    ''' archive edit mode, so it must be set before the form loads.
    ''' </summary>
    Public Property blnEdit()
        Get
        End Get
        Set(ByVal Value)
            mblnEdit = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored in mstrDate and placed between # marks as an Access date literal in the edit-mode
    ''' queries; input mode ignores it.
    ''' </summary>
    Public Property strDate()
        Get 
        End Get 
        Set(ByVal Value) 
        	mstrDate = Value
        End Set 
    End Property
    


    'Required by the Windows Form Designer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        'Open Payroll Record Set
        mstrCnnPayroll = dbh.strCnnPayroll

        ' Attached once here; because mdtReadDB is later cleared and refilled rather than
        ' replaced, the handler stays on the same table across reloads.
        AddHandler mdtReadDB.ColumnChanged, AddressOf Columnchanged

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Closing leaves validation to the active control, as on Windows (Mono's Validate does nothing
    ''' yet). Mono's Form would validate every control: the bound boxes never touched would write
    ''' their shown text back, mark the record changed, and the currency boxes would stop the close.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate()
    End Function

    ''' <summary>
    ''' mblnLoading is true only while the first binding runs. The date-changed flag is reset after
    ''' InitilizeBinding has written cboDateSelected.Text, so that programmatic write is not left
    ''' recorded as a change.
    ''' </summary>
    Private Sub frmPayroll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        mblnLoading = True
        InitilizeBinding()
        cboDateSelected.Select()


        mblnDateTextChanged = False
        mblnLoading = False
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Every step runs inside one Try, so any failure closes the form, and the cursor is restored
    ''' in Finally either way.
    ''' </summary>
    Protected Sub InitilizeBinding()
        mblnbinding = True
        Me.Cursor = Cursors.WaitCursor
        Try
            If mblnEdit = True Then
                lblTitle.Text = "Payroll History (Edit)"
                cboDateSelected.Enabled = False
                btnLoadEmployee.Enabled = False
                btnSubmitPayroll.Enabled = False



                ' Manual entries are left out of the edit view; the name ordering must match the
                ' picker query below.
                If mstrDate <> "" Then
                    mstrQuery = "select * from PayrollArchive Where DateEndPeriod =#" & mstrDate & "# And PayPeriodDesc <> 'Manual' Order By LName, FName, MInit"
                End If


            Else
                lblTitle.Text = "Payroll Data Input"
                cboDateSelected.Enabled = True
                btnLoadEmployee.Enabled = True
                btnSubmitPayroll.Enabled = True

                mstrQuery = "SELECT * FROM TempWageData Order By LName, FName, MInit" 'remove where clause and add order by OT day marathi
                ' Runs before TempWageData is read, so the read sees whatever it changes.
                UpdateDatabaseSQL()
            End If

            ' The same DataTable object is refilled so the BindingContext entry and the
            ' ColumnChanged handler keep pointing at it.
            mdtReadDB.Clear()
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)
            Dim strQuery As String
            If mblnEdit = True Then
                If mstrDate <> "" Then
                    ' Same table, filter and ORDER BY as the main query, so row n of the picker is
                    ' row n of mdtReadDB; this is what lets SelectedIndex be set from bmb.Position
                    ' further down.
                    strQuery = "Select Lname & ', ' & FName as FullName, SSN from PayrollArchive Where DateEndPeriod =#" & mstrDate & "# And PayPeriodDesc <> 'Manual' Order By LName, FName, MInit"
                End If
            Else
                strQuery = "Select Lname & ', ' & FName as FullName, SSN from TempWageData Order by LName, FName, MInit"
            End If
            mdtemployeeselect.Clear()
            dbh.GetTable(mdtemployeeselect, strQuery, mstrCnnPayroll)
            With cboEmployeeSelect
                .Enabled = False
                .DisplayMember = "FullName"
                .ValueMember = "SSN"
                .DataSource = mdtemployeeselect
                .Enabled = True
            End With

            ' The currency manager shared by every control bound to mdtReadDB; its Position is the
            ' record shown.
            bmb = Me.BindingContext.Item(mdtReadDB)
            ' Bindings must be cleared first, because adding a second binding for the same control
            ' property makes DataBindings.Add throw, and this method can run more than once.
            Me.ClearBinding()
            bmb.SuspendBinding()
            Me.BindControlsToDB()
            bmb.ResumeBinding()
            ' Position is zero-based, so the first of 12 rows shows "1 of 12"; an empty table
            ' gives Position -1 and shows "0 of 0".
            lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)

            If mblnEdit = False Then
                cboDateSelected.Text = ReadTempPayrollDate()
            Else
                cboDateSelected.Text = mstrDate
            End If

            LoadUDData()

            Dim dt As New DataTable
            Dim strSQL As String
            ' Only employees not marked terminated are offered in this list.
            strSQL = "SELECT [SSN], [LName] & ', ' & [FName] as FullName, [MInit] FROM Employee Where not terminated Order by LName, FName, MInit"
            Dim row As DataRow
            dbh.GetTable(dt, strSQL, mstrCnnPayroll)

            ' A sentinel row with SSN 000000000 is inserted at index 0 so "All Employees" is
            ' always the first entry, whatever the sort order puts first.
            row = dt.NewRow
            With row
                .Item("SSN") = "000000000" 'Add All option view
                .Item("FullName") = "All Employees" 'Add All option view
            End With
            dt.Rows.InsertAt(row, 0)

            With cboEmployees
                .DisplayMember = "FullName" 'allow all changed from EmployeeName
                .ValueMember = "SSN"
                .DataSource = dt
            End With

            ' Only input mode offers a choice of dates; in edit mode the date box is disabled and
            ' holds mstrDate.
            If mblnEdit = False Then
                LoadPayrollDates()
            End If
            CalcPayrollAll()
            LoadText()

            btnDelete.Enabled = True
            btnDeleteAll.Enabled = True
            btnNext.Enabled = True
            btnPrevious.Enabled = True
            btnFirst.Enabled = True
            btnLast.Enabled = True
            btnCancel.Enabled = False
            mblnSaveData = False

            ' With no rows there is nothing to delete or submit, and the tabs are disabled below.
            If bmb.Count <= 0 Then
                btnDelete.Enabled = False
                btnDeleteAll.Enabled = False
                btnSubmitPayroll.Enabled = False
            End If
            If bmb.Count > 0 Then
                ' Keeps the picker on the same record as the bound boxes, relying on the matching
                ' order of both queries.
                cboEmployeeSelect.SelectedIndex = bmb.Position
            End If
            mblnbinding = False
            Me.Cursor = Cursors.Arrow
            If bmb.Count = 0 Then
                TabControl1.Enabled = False
            Else
                TabControl1.Enabled = True
            End If

        Catch ex As Exception
            ' The exception is not shown or rethrown; the form just closes.
            Me.Close()
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    
    ''' <summary>
    ''' Removes the bindings from each control that BindControlsToDB binds, so the two lists must be
    ''' kept in step when a field is added.
    ''' </summary>
    Private Sub ClearBinding()
        txtPayperiodDesc.DataBindings.Clear()
        txtLname.DataBindings.Clear()
        txtFName.DataBindings.Clear()
        txtMInit.DataBindings.Clear()
        txtSSN.DataBindings.Clear()

        txtSalaryAnnual.DataBindings.Clear()
        chkSalary.DataBindings.Clear()

        txtDateStartPeriod.DataBindings.Clear()
        txtDateEndPeriod.DataBindings.Clear()
        txtPayHourly.DataBindings.Clear()
        txtOTMultiplier.DataBindings.Clear()
        txtHrsRegular.DataBindings.Clear()
        txtHrsOT.DataBindings.Clear()
        txtHrsVacation.DataBindings.Clear()
        txtHrsSick.DataBindings.Clear()

        txtGrossIncome.DataBindings.Clear()
        txtGrossTaxableIncome.DataBindings.Clear()
        txtGrossFICATaxableIncome.DataBindings.Clear()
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


        txtUD1Input.DataBindings.Clear()
        txtUD2Input.DataBindings.Clear()
        txtUD3Input.DataBindings.Clear()
        txtUD4Input.DataBindings.Clear()
        txtUD5Input.DataBindings.Clear()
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
    End Sub

    Private Sub BindControlsToDB()
        ' Slots 0 to 37 receive the bindings that get Format and Parse handlers; the name,
        ' initial, pay period text and salary check bindings are not stored, so they pass values
        ' through unformatted.
        Dim objBindingCollection(38) As Windows.Forms.Binding

        txtLname.DataBindings.Add("text", mdtReadDB, "Lname")
        txtFName.DataBindings.Add("text", mdtReadDB, "Fname")
        txtMInit.DataBindings.Add("text", mdtReadDB, "Minit")
        objBindingCollection(0) = txtSSN.DataBindings.Add("text", mdtReadDB, "SSN")
        objBindingCollection(1) = txtSalaryAnnual.DataBindings.Add("text", mdtReadDB, "SalaryAnnual")

        chkSalary.DataBindings.Add("checked", mdtReadDB, "Salary")

        objBindingCollection(2) = txtDateStartPeriod.DataBindings.Add("text", mdtReadDB, "DateStartPeriod")
        objBindingCollection(3) = txtDateEndPeriod.DataBindings.Add("text", mdtReadDB, "DateEndPeriod")
        txtPayperiodDesc.DataBindings.Add("text", mdtReadDB, "PayperiodDesc")
        objBindingCollection(4) = txtPayHourly.DataBindings.Add("text", mdtReadDB, "Payrate_Hr")
        objBindingCollection(5) = txtOTMultiplier.DataBindings.Add("text", mdtReadDB, "OTMultiplier")
        objBindingCollection(6) = txtHrsRegular.DataBindings.Add("text", mdtReadDB, "HrsRegular")
        objBindingCollection(7) = txtHrsOT.DataBindings.Add("text", mdtReadDB, "HrsOT")
        objBindingCollection(8) = txtHrsVacation.DataBindings.Add("text", mdtReadDB, "Hrsvacation")
        objBindingCollection(9) = txtHrsSick.DataBindings.Add("text", mdtReadDB, "HrsSick")
        objBindingCollection(10) = txtGrossIncome.DataBindings.Add("text", mdtReadDB, "GrossIncome")
        objBindingCollection(11) = txtGrossTaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossTaxableIncome")

        ' Stored in slot 37, out of sequence, and still covered because the loop below ends at 37.
        objBindingCollection(37) = txtGrossFICATaxableIncome.DataBindings.Add("text", mdtReadDB, "GrossFICATaxableIncome")


        objBindingCollection(12) = txtNetIncome.DataBindings.Add("text", mdtReadDB, "NetIncome")

        objBindingCollection(13) = txtPaySalary.DataBindings.Add("text", mdtReadDB, "PaySalary")
        objBindingCollection(14) = txtPayRegular.DataBindings.Add("text", mdtReadDB, "PayRegular")
        objBindingCollection(15) = txtPayOT.DataBindings.Add("text", mdtReadDB, "PayOT")
        objBindingCollection(16) = txtPayVacation.DataBindings.Add("text", mdtReadDB, "Payvacation")
        objBindingCollection(17) = txtPaySick.DataBindings.Add("text", mdtReadDB, "PaySick")
        objBindingCollection(18) = txtIncomeTax.DataBindings.Add("text", mdtReadDB, "IncomeTax")
        objBindingCollection(19) = txtSStax.DataBindings.Add("text", mdtReadDB, "SSTax")
        objBindingCollection(20) = txtMedicareTax.DataBindings.Add("text", mdtReadDB, "MedicareTax")
        objBindingCollection(21) = txtStateIncomeTax.DataBindings.Add("text", mdtReadDB, "StateIncomeTax")

        objBindingCollection(22) = txtUD1Input.DataBindings.Add("text", mdtReadDB, "UD1Input")
        objBindingCollection(23) = txtUD2Input.DataBindings.Add("text", mdtReadDB, "UD2Input")
        objBindingCollection(24) = txtUD3Input.DataBindings.Add("text", mdtReadDB, "UD3Input")
        objBindingCollection(25) = txtUD4Input.DataBindings.Add("text", mdtReadDB, "UD4Input")
        objBindingCollection(26) = txtUD5Input.DataBindings.Add("text", mdtReadDB, "UD5Input")

        objBindingCollection(27) = txtUD1Val.DataBindings.Add("text", mdtReadDB, "UD1Val")
        objBindingCollection(28) = txtUD2Val.DataBindings.Add("text", mdtReadDB, "UD2Val")
        objBindingCollection(29) = txtUD3Val.DataBindings.Add("text", mdtReadDB, "UD3Val")
        objBindingCollection(30) = txtUD4Val.DataBindings.Add("text", mdtReadDB, "UD4Val")
        objBindingCollection(31) = txtUD5Val.DataBindings.Add("text", mdtReadDB, "UD5Val")
        objBindingCollection(32) = txtUDPay1Val.DataBindings.Add("text", mdtReadDB, "UDPay1Val")
        objBindingCollection(33) = txtUDPay2Val.DataBindings.Add("text", mdtReadDB, "UDPay2Val")
        objBindingCollection(34) = txtUDPay3Val.DataBindings.Add("text", mdtReadDB, "UDPay3Val")
        objBindingCollection(35) = txtUDPay4Val.DataBindings.Add("text", mdtReadDB, "UDPay4Val")
        objBindingCollection(36) = txtUDPay5Val.DataBindings.Add("text", mdtReadDB, "UDPay5Val")

        Dim iLoop As Integer
        ' Every slot from 0 to 37 must be filled before this loop. A slot left Nothing would make
        ' AddHandler throw, so a new formatted field needs a free slot and a matching loop bound.
        For iLoop = 0 To 37
            AddHandler objBindingCollection(iLoop).Format, AddressOf DataFormat
            AddHandler objBindingCollection(iLoop).Parse, AddressOf DataParse

        Next
    End Sub
End Class
