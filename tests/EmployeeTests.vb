' Employees: added, edited, deleted, their state tax options, and an SSN replaced, driven as the user drives them.
Public Class EmployeeTests
    Inherits PayrollFileTest

    ' Types into a box, then leaves it for the next one as Tab does.
    Private Shared Sub Enter(ByVal box As Control, ByVal text As String, ByVal nextBox As Control)
        box.Focus()
        box.Text = text
        nextBox.Focus()
    End Sub

    ' An SSN already used in payroll is refused; a free one replaces the old in all three tables.
    <Fact>
    Public Sub SSNIsReplacedInEmployeeArchiveAndPendingWages()
        Exec("INSERT INTO Employee (LName, FName, SSN) VALUES ('Smith', 'Ann', '123-45-6789')")
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, DateSubmitted) VALUES ('123-45-6789', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, DateSubmitted) VALUES ('555-55-5555', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
        Exec("INSERT INTO TempWageData (SSN) VALUES ('123-45-6789')")
        Dim frm As New frmSSNReplace
        frm.strSSN = "123-45-6789"
        frm.Show()
        Assert.Equal("123-45-6789", frm.txtSSN.Text)
        Enter(frm.txtSSNRename, "555555555", frm.btnReplace)
        Assert.Equal("555-55-5555", frm.txtSSNRename.Text)
        frm.btnReplace.PerformClick()
        Assert.Contains("used in payroll processing", Messages.Single)
        Enter(frm.txtSSNRename, "987654321", frm.btnReplace)
        frm.btnReplace.PerformClick()
        Assert.Equal("SSN was updated successfully", Messages(1))
        Assert.False(frm.Visible)
        For Each tbl As String In {"Employee", "PayrollArchive", "TempWageData"}
            Assert.Equal(1, Table("SELECT SSN FROM " & tbl & " WHERE SSN = '987-65-4321'").Rows.Count)
            Assert.Equal(0, Table("SELECT SSN FROM " & tbl & " WHERE SSN = '123-45-6789'").Rows.Count)
        Next
    End Sub
End Class
