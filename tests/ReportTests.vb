' The reports and the checks: formreport binds the archive and its headings into Dataset1 for the
' report it is asked for; frmPrintCheck picks the archived pay date and employee for the checks.
Imports CrystalDecisions.CrystalReports.Engine

Public Class ReportTests
    Inherits PayrollFileTest

    ''' <summary>
    ''' One company, one deduction heading and one wage heading: each report is expected to carry
    ''' exactly these.
    ''' </summary>
    Public Sub New()
        Exec("INSERT INTO Company (ID, EmployerName) VALUES (1, 'Acme')")
        Exec("INSERT INTO UDPayrollDeductions (ID, Description) VALUES (1, 'Dental')")
        Exec("INSERT INTO UDPayrollWages (ID, Description) VALUES (1, 'Bonus')")
    End Sub

    ''' <summary>
    ''' Every row gets NetIncome 100.5; desc defaults to Weekly, and 'Manual' rows are the ones the
    ''' checks leave out.
    ''' </summary>
    Private Sub Archive(ByVal ssn As String, ByVal lname As String, ByVal fname As String, ByVal dateEnd As String, Optional ByVal desc As String = "Weekly")
        Exec("INSERT INTO PayrollArchive (SSN, LName, FName, DateEndPeriod, DateSubmitted, PayPeriodDesc, NetIncome) VALUES ('" &
             ssn & "', '" & lname & "', '" & fname & "', '" & dateEnd & " 00:00:00', '" & dateEnd & " 10:00:00', '" & desc & "', 100.5)")
    End Sub

    ''' <summary>
    ''' Five rows over three Fridays: 3/13 Adams and Baker, 3/6 Adams and a Manual Carter, and 3/20
    ''' with only a Manual Carter.
    ''' </summary>
    Private Sub ArchiveTwoWeeks()
        Archive("987-65-4321", "Baker", "Bob", "2026-03-13")
        Archive("123-45-6789", "Adams", "Ann", "2026-03-13")
        Archive("123-45-6789", "Adams", "Ann", "2026-03-06")
        Archive("555-55-5555", "Carter", "Cy", "2026-03-06", "Manual")
        Archive("555-55-5555", "Carter", "Cy", "2026-03-20", "Manual")
    End Sub

    ' The data set bound to the report the viewer shows.
    Private Shared Function Bound(ByVal frm As formreport) As DataSet
        ' The viewer's source is the ReportDocument, whose DataSource is the data set it was
        ' given.
        Return CType(frm.CrystalReportViewer1.ReportSource, ReportDocument).DataSource
    End Function

    ' Its archive rows as "SSN MM/dd".
    Private Shared Function Rows(ByVal ds As DataSet) As String()
        ' Substring(12) of each string skips the 11-character SSN and the space, which leaves the
        ' date alone.
        Return ds.Tables("PayrollArchive").Rows.Cast(Of DataRow).Select(Function(r) r("SSN").ToString & " " & CDate(r("DateEndPeriod")).ToString("MM/dd")).ToArray
    End Function

    <Fact>
    Public Sub EachReportShowsTheWholeArchiveWithCompanyAndHeadings()
        ArchiveTwoWeeks()
        ' Each report name maps to the report class the viewer must show.
        For Each rpt As KeyValuePair(Of String, Type) In New Dictionary(Of String, Type) From {
                {"QuarterlyTaxRpt", GetType(crptQuarterlyTaxes)}, {"DeductionsRpt", GetType(crptDeductSummary)},
                {"W2SummaryRpt", GetType(crptW2Summary)}, {"WagesRpt", GetType(crptWageSummary)},
                {"employeerpt", GetType(crptEmployeeSummary)}}
            Dim frm As New formreport
            frm.mstrRptname = rpt.Key
            frm.Show()
            Assert.IsType(rpt.Value, frm.CrystalReportViewer1.ReportSource)
            Dim ds As DataSet = Bound(frm)
            Assert.IsType(Of Dataset1)(ds)
            ' every archived row, manual ones too, earliest period end first
            Assert.Equal({"03/06", "03/06", "03/13", "03/13", "03/20"}, Rows(ds).Select(Function(s) s.Substring(12)))
            ' The archive rows come as Dataset1's typed rows, with NetIncome read as Decimal.
            Assert.Equal(100.5D, CType(ds.Tables("PayrollArchive").Rows(0), Dataset1.PayrollArchiveRow).NetIncome)
            Assert.Equal("Acme", ds.Tables("Company").Rows.Cast(Of DataRow).Single()("EmployerName"))
            Assert.Equal("Dental", ds.Tables("qryUDDeductTransform").Rows.Cast(Of DataRow).Single()("UD1Desc"))
            Assert.Equal("Bonus", ds.Tables("qryUDPayTransform").Rows.Cast(Of DataRow).Single()("UDPay1Desc"))
            frm.Close()
        Next

        ' A name that matches no report leaves the viewer without a source.
        Dim unknown As New formreport
        unknown.mstrRptname = "NoSuchRpt"
        unknown.Show()
        Assert.Null(unknown.CrystalReportViewer1.ReportSource)
    End Sub

    ' Clicks Print Checks and returns the report it opened, closed again.
    Private Shared Function ChecksReport(ByVal frm As frmPrintCheck) As formreport
        ' The timer can only tick while the click is still pumping messages, so it catches the
        ' report from inside the click, stops itself and closes the report; rpt keeps the closed
        ' form for the caller to read.
        Dim rpt As formreport = Nothing
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 rpt = Application.OpenForms.OfType(Of formreport).FirstOrDefault
                                 If rpt IsNot Nothing Then tmr.Stop() : rpt.Close()
                             End Sub
        tmr.Start()
        frm.btnChecks.PerformClick()
        tmr.Dispose()
        Return rpt
    End Function

    <Fact>
    Public Sub ChecksArePrintedForTheChosenDateAndEmployee()
        ArchiveTwoWeeks()
        Dim frm As New frmPrintCheck
        frm.Show()
        Assert.True(frm.btnChecks.Enabled)
        ' Dates come newest first; 3/20, whose one row is Manual, is not listed.
        Assert.Equal({"03/13/2026", "03/06/2026"}, frm.cboPayrollDates.Items.Cast(Of DataRowView).Select(Function(r) r("DateEnd").ToString))
        ' The employees are those of the selected 3/13, by last name, after All Employees.
        Assert.Equal({"All Employees", "Adams, Ann", "Baker, Bob"}, frm.cboEmployees.Items.Cast(Of DataRowView).Select(Function(r) r("FullName").ToString))

        ' Index 2 is Baker, so the check report holds only his 3/13 row.
        frm.cboEmployees.SelectedIndex = 2
        Dim rpt As formreport = ChecksReport(frm)
        Assert.IsType(Of crptChecks)(rpt.CrystalReportViewer1.ReportSource)
        Assert.Equal({"987-65-4321 03/13"}, Rows(Bound(rpt)))

        ' All Employees of the older date: its archived checks, not the manual entries. The list
        ' of employees follows the date.
        frm.cboPayrollDates.SelectedIndex = 1
        ' Carter is listed for 3/06 even though his row is Manual.
        Assert.Equal({"All Employees", "Adams, Ann", "Carter, Cy"}, frm.cboEmployees.Items.Cast(Of DataRowView).Select(Function(r) r("FullName").ToString))
        frm.cboEmployees.SelectedIndex = 0
        Assert.Equal({"123-45-6789 03/06"}, Rows(Bound(ChecksReport(frm))))
    End Sub

    <Fact>
    Public Sub NoArchivedPayrollLeavesPrintingOff()
        Dim frm As New frmPrintCheck
        frm.Show()
        Assert.False(frm.btnChecks.Enabled)
        Assert.Equal(0, frm.cboPayrollDates.Items.Count)
        Assert.Equal(0, frm.cboEmployees.Items.Count)
    End Sub
End Class
