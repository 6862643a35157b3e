' The program's reports, shown by formreport. Their Crystal layouts are not written: each report
' shows the data bound to it (stubs/CrystalReports.vb).

Public Class crptChecks
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class crptW2Summary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class crptQuarterlyTaxes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class crptDeductSummary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class crptWageSummary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class crptEmployeeSummary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
