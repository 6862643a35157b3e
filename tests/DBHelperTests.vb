' The data jobs every screen rests on, through DBHelper and FileHelper as the program calls them.
Public Class DBHelperTests
    Inherits PayrollFileTest

    <Fact>
    Public Sub PasswordIsWrittenAndReadBack()
        ' The password carries an accent and single quotes and must come back unchanged. Writing
        ' an empty one overwrites the same row, so UserPW keeps one row.
        dbh.WriteDBPW("Sécret 'pw'")
        Assert.Equal("Sécret 'pw'", dbh.ReadDBPW())
        dbh.WriteDBPW("")
        Assert.Equal("", dbh.ReadDBPW())
        Assert.Equal(1, Table("SELECT * FROM UserPW").Rows.Count)
    End Sub

    <Fact>
    Public Sub MissingPasswordRowIsCreatedEmpty()
        ' With the row deleted, reading returns an empty string and recreates the row with ID 1.
        Exec("Delete * from UserPW")
        Assert.Equal("", dbh.ReadDBPW())
        Assert.Equal(1, Table("SELECT * FROM UserPW Where ID=1").Rows.Count)
    End Sub

    <Fact>
    Public Sub EmployeesAreCounted()
        ' The count comes back as a string, "0" on an empty table.
        Assert.Equal("0", dbh.GetEmployeeCount())
        Exec("INSERT INTO Employee (SSN, LName) VALUES ('123-45-6789', 'Adams')")
        Exec("INSERT INTO Employee (SSN, LName) VALUES ('987-65-4321', 'Baker')")
        Assert.Equal("2", dbh.GetEmployeeCount())
    End Sub

    <Fact>
    Public Sub PayPeriodIsReadFromCompany()
        ' With no Company row, the period description reads as Nothing, not as an empty string.
        Assert.Null(dbh.ReadPayPeriodDesc())
        Exec("INSERT INTO Company (ID, PayPeriodDesc) VALUES (1, 'Weekly')")
        Assert.Equal("Weekly", dbh.ReadPayPeriodDesc())
    End Sub

    <Fact>
    Public Sub VersionsAndTaxYearAreRead()
        ' The user version is read from the inserted Version row; the tax-table version and year
        ' come from the tax-table file.
        Exec("INSERT INTO Version VALUES ('1.1', '2026-06-01 00:00:00')")
        Assert.Equal("1.1", dbh.ReadUserdbVersion())
        Assert.Equal("2026.1", dbh.ReadTaxTabledbVersion())
        Assert.Equal(2026, dbh.ReadTaxTabledbYear())
        ' When strPath points at a file that does not exist, the user version reads as an empty
        ' string.
        Module1.strPath = dbh.AppPath & "\UserDataBase\Missing.mde"
        Assert.Equal("", dbh.ReadUserdbVersion())
    End Sub

    <Fact>
    Public Sub StatesComeSortedByName()
        ' The states come back ordered by StateName, and CountyTax is typed Boolean.
        Dim states As DataTable = dbh.GetStatesTable(dbh.strCnnTaxtable)
        Dim names = states.Rows.Cast(Of DataRow).Select(Function(r) r("StateName").ToString).ToList
        Assert.Equal(names.OrderBy(Function(n) n).ToList, names)
        Dim md As DataRow = states.Select("StateAbbr = 'MD'")(0)
        Assert.True(CBool(md("CountyTax")))
        Assert.IsType(Of Boolean)(md("CountyTax"))
    End Sub

    <Fact>
    Public Sub EditedRowIsSaved()
        ' The edit sets a name with a quote, a date and a Boolean. SaveDataTableToDB writes the
        ' table back with the query that filled it, and the untouched pay rate keeps its Single
        ' value.
        Exec("INSERT INTO Employee (SSN, LName, PayRate_Hr, HireDate) VALUES ('123-45-6789', 'Adams', 10.5, '2020-01-02 00:00:00')")
        Dim query As String = "Select * from Employee Order by LName, FName, MInit"
        Dim dt As DataTable = Table(query)
        dt.Rows(0)("LName") = "O'Neil"
        dt.Rows(0)("HireDate") = #3/7/2024#
        dt.Rows(0)("Salary") = True
        dbh.SaveDataTableToDB(dt, query, dbh.strCnnPayroll)
        Dim saved As DataRow = Table("SELECT * FROM Employee where SSN='123-45-6789'").Rows(0)
        Assert.Equal("O'Neil", saved("LName"))
        Assert.Equal(#3/7/2024#, saved("HireDate"))
        Assert.Equal(True, saved("Salary"))
        Assert.Equal(10.5F, saved("PayRate_Hr"))
    End Sub

    <Fact>
    Public Sub PendingPayrollWithNoArchivedCheckIsNotADuplicate()
        Exec("INSERT INTO TempWageData (SSN, LName, FName) VALUES ('123-45-6789', 'Adams', 'Ann')")
        Exec("INSERT INTO PayrollArchive (SSN, LName, FName, DateEndPeriod, DateSubmitted) VALUES ('123-45-6789', 'Adams', 'Ann', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
        ' The date passed is not the archived row's end date; the result is False and no message
        ' is shown.
        Assert.False(dbh.CheckFoundInArchive("tempWageData", "03/07/2026"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub CompactingKeepsTheDataUnderTheSameName()
        Exec("INSERT INTO Employee (SSN, LName) VALUES ('123-45-6789', 'Adams')")
        ' After compacting, the data stays under the original file name, and no file named with
        ' _New or _Old remains beside it.
        dbh.CompactPayrollDB()
        Assert.Equal("Test.mde", Dir(PayrollFile))
        Assert.Equal("", Dir(dbh.AppPath & "\UserDataBase\Test_New.mde") & Dir(dbh.AppPath & "\UserDataBase\Test_Old.mde"))
        Assert.Equal("1", dbh.GetEmployeeCount())
    End Sub

    <Fact>
    Public Sub PayrollPathIsKeptInUserSettings()
        ' The path that FileHelper reads back is the one kept in UserSettings.xml under
        ' ProgramDataBase.
        Assert.Equal(PayrollFile, New FileHelper().ReadPayrollDBPath())
        Assert.Contains("Test.mde", IO.File.ReadAllText(dbh.AppPath & "\ProgramDataBase\UserSettings.xml"))
    End Sub
End Class
