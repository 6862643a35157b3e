' Lets the user pick a non-manual payroll period and one or all employees, then opens a modal
' report form that prints checks from the archived payroll rows. Load fills the period list first
' and the employee list second, placing an All Employees row at index 0. A later change of period
' refills the employee rows behind that row. The chosen date and employee name are kept in fields
' and joined into the query when the button is clicked.
Option Explicit On

Imports Microsoft.Win32
Imports System.Security
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility


Public Class frmPrintCheck
    Inherits System.Windows.Forms.Form

    Private mstrQuery As String
    Private mstrCnn As String

    Private dbh As New DBHelper
    Private mstrDate As String, mstrEmployee As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mstrCnn = CType(dbh.strCnnPayroll, String)
    End Sub

#End Region

    Private Sub BntHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntHome.Click

        Me.Close()
    End Sub

    Private Sub btnChecks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChecks.Click
        ' The name is compared, not the SSN, so the All Employees row leaves out the SSN filter
        ' and its nine-zero SSN is never queried.
        If mstrEmployee = "All Employees" Then

            mstrQuery = "SELECT * FROM PayrollArchive WHERE DateEndPeriod =#" & _
                         mstrDate & "# AND PayPeriodDesc <>'Manual'"

        Else
            mstrQuery = "SELECT * FROM PayrollArchive WHERE SSN ='" & _
                         cboEmployees.SelectedValue & "' And  DateEndPeriod =#" & mstrDate & "# AND PayPeriodDesc <>'Manual'"
        End If

        Dim rptForm As New formreport
        Me.Cursor = Cursors.WaitCursor

        rptForm.mstrRptname = "ChecksRpt"
        rptForm.mstrPayrollQuery = mstrQuery
        ' ShowDialog blocks until the report form closes, so the arrow cursor comes back only
        ' afterwards.
        rptForm.ShowDialog()

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub cboPayrollDates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayrollDates.SelectedIndexChanged

        mstrDate = Format(cboPayrollDates.Text, "Short Date")

        ' Once Load has filled the employee list, it is filled again, after All Employees, for the
        ' period chosen.
        Dim dt1 As DataTable = TryCast(cboEmployees.DataSource, DataTable)
        If dt1 IsNot Nothing Then
            ' This removes every row after index 0, keeping All Employees; for example, five rows
            ' take four removals, and Fill then appends the new period's employees after it.
            Do While dt1.Rows.Count > 1
                dt1.Rows.RemoveAt(1)
            Loop
            Dim da As New OleDb.OleDbDataAdapter("SELECT [SSN], [LName] , [FName],[LName] & ', ' & [FName] as FullName, [DateSubmitted] FROM PayrollArchive Where DateEndPeriod = ? Order By LName, FName, DateSubmitted", New OleDb.OleDbConnection(mstrCnn))
            ' OleDb binds the ? placeholder by position, so the parameter name has no effect.
            da.SelectCommand.Parameters.AddWithValue("@P0", CDate(cboPayrollDates.Text))
            da.Fill(dt1)
        End If
    End Sub

    Private Sub cboEmployees_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployees.SelectedIndexChanged

        mstrEmployee = cboEmployees.Text
    End Sub

    Private Sub frmPrintCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim strQuery As String = "SELECT DISTINCT DateEndPeriod, format(format(DateEndPeriod,'mm/dd/yyyy'),'mm/dd/yyyy') as DateEnd  FROM PayrollArchive WHERE PayperiodDesc <>'Manual' ORDER BY  DateEndPeriod DESC"

        dbh.GetTable(dt, strQuery, mstrCnn)
        If dt.Rows.Count > 0 Then
            With cboPayrollDates
                .DisplayMember = "DateEnd"
                .ValueMember = "DateEnd"
                .DataSource = dt
                ' The date handler fires here while cboEmployees is still unbound, so it skips its
                ' refill and Load builds the list below.
                .SelectedIndex = 0
            End With
            Me.btnChecks.Enabled = True
        Else
            Me.btnChecks.Enabled = False
            ' With no periods, cboEmployees is never bound, so later date changes find no table to
            ' refill.
            Exit Sub
        End If
        Dim dt1 As New DataTable
        ' Built for the period selected at load; a later choice of period fills it again.
        strQuery = "SELECT [SSN], [LName] , [FName],[LName] & ', ' & [FName] as FullName, [DateSubmitted] FROM PayrollArchive Where DateEndPeriod =#" & _
        Me.cboPayrollDates.Text & "# Order By LName, FName, DateSubmitted"

        dbh.GetTable(dt1, strQuery, mstrCnn)
        ' With no employees for the period, no All Employees row is added and the combo stays
        ' unbound.
        If dt1.Rows.Count > 0 Then

            Dim dr As DataRow = dt1.NewRow
            With dr
                .Item("SSN") = "000000000"
                .Item("FullName") = "All Employees"
            End With
            dt1.Rows.InsertAt(dr, 0)
            With Me.cboEmployees
                .DisplayMember = "FullName"
                .ValueMember = "SSN"
                .DataSource = dt1
            End With
        End If

    End Sub

End Class
