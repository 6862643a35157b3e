Option Compare Text
Option Explicit On 

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D


Public Class formreport
    Inherits System.Windows.Forms.Form

    Public mstrRptname As String                  'name of active report
    Public mstrPayrollQuery As String             'sql string for checks report
    Private dbh As New DBHelper             'db helper class, object
    Private mstrCnn As String               'connection string for OleDb connections

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mstrCnn = dbh.strCnnPayroll
    End Sub

    ''' <summary>
    ''' mstrRptname, and for checks also mstrPayrollQuery, must be set before the form is shown,
    ''' since they are read only here.
    ''' </summary>
    Private Sub formreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'bind the data to the rpt in code
        Select Case mstrRptname
            ' Option Compare Text makes these name matches ignore case.
            Case "ChecksRpt"
                Dim rptDoc As New crptChecks
                ' only the checks report runs the caller's query; the others get the whole archive
                ' from BindReportDS().
                rptDoc.SetDataSource(BindReportDS(mstrPayrollQuery))
                CrystalReportViewer1.ReportSource = rptDoc
            Case "W2SummaryRpt"
                Dim rptDoc As New crptW2Summary
                rptDoc.SetDataSource(BindReportDS())
                CrystalReportViewer1.ReportSource = rptDoc
            Case "QuarterlyTaxRpt"
                Dim rptDoc As New crptQuarterlyTaxes
                rptDoc.SetDataSource(BindReportDS())
                CrystalReportViewer1.ReportSource = rptDoc
            Case "DeductionsRpt"
                Dim rptDoc As New crptDeductSummary
                rptDoc.SetDataSource(BindReportDS)
                CrystalReportViewer1.ReportSource = rptDoc
            Case "WagesRpt"
                Dim rptDoc As New crptWageSummary
                rptDoc.SetDataSource(BindReportDS)
                CrystalReportViewer1.ReportSource = rptDoc
            Case "EmployeeRpt"
                Dim rptDoc As New crptEmployeeSummary
                rptDoc.SetDataSource(BindReportDS)
                CrystalReportViewer1.ReportSource = rptDoc
            ' an unknown name leaves the viewer empty and skips centering and maximizing.
            Case Else
                Exit Sub
        End Select
        ' centering first gives the window a restored position when it is un-maximized.
        CenterToScreen()
        WindowState = FormWindowState.Maximized


    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Me.Close()
    End Sub

    ' This dataset is bound to every report but the checks report

    Private Function BindReportDS() As DataSet

        ' every archived payroll row, earliest period end first.
        Return BindReportDS("Select * from PayrollArchive Order by DateendPeriod")


    End Function

    ''' <summary>
    ''' the given query fills PayrollArchive; Company and the pay and deduction title queries always
    ''' load unfiltered with it.
    ''' </summary>
    Private Function BindReportDS(ByRef strPayrollQuery As String) As DataSet
        Dim cn As New OleDbConnection
        Dim da As New OleDbDataAdapter
        Dim ds As New Dataset1
        Dim cmd As New OleDbCommand
        Dim strQuery As String

        'setup query, connection and command objects
        cn.ConnectionString = mstrCnn
        cmd.Connection = cn
        cmd.CommandText = strPayrollQuery
        cmd.CommandType = CommandType.Text

        ' Fill opens the closed connection itself and closes it again, so there is no explicit
        ' Open.
        da.SelectCommand = cmd
        'load query into dataset archive jounals
        da.Fill(ds, "PayrollArchive")
        'load query into dataset Company
        strQuery = "Select * from Company"
        ' the one command is reused, so each Fill must come after its own CommandText change.
        cmd.CommandText = strQuery
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(ds, "Company")
        'get Update deduct data query
        strQuery = "Select * from qryUDDeductTransform"
        cmd.CommandText = strQuery
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(ds, "qryUDDeductTransform")
        'get user defined pay title query
        strQuery = "Select * from qryUDPayTransform"
        cmd.CommandText = strQuery
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(ds, "qryUDPayTransform")

        Return (ds)

    End Function

End Class
