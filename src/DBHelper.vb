' Gives the payroll program access to its Jet databases. It builds file paths from the running
' executable's folder and makes OLE DB connection strings for the payroll database at strPath, the
' tax table database, or any file passed in. It then runs queries, fills DataTables and saves them
' back, mostly reporting failures in a message box rather than throwing. Other members build small
' fixed lookup tables for status lists. PayrollFileName and CompactPayrollDB both take names apart
' from strPath, so it must be a full path with a backslash and a three-letter extension. Option
' Compare Text makes the string comparisons and InStr searches below case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Friend Class DBHelper
    ''' <summary>
    ''' The Jet database password. It is put into every connection string built here and into both
    ''' ends of the compact, so the payroll and tax table databases must share it.
    ''' </summary>
    Private strAccessPW As String = "YOUR_DB_PASSWORD"
    ''' <summary>
    ''' Extension used for every database file name built below. PayrollFileName strips exactly four
    ''' characters, so this must stay three letters long.
    ''' </summary>
    Private strDBExtension As String = "mde"

    ''' <summary>
    ''' Returns only the major and minor parts of the executing assembly's file version, joined by a
    ''' dot, for example "2.5". The build and revision numbers are dropped.
    ''' </summary>
    Protected Friend Function AppVersion()
        Dim pstrVersion As String
        Dim vers As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)
        pstrVersion = vers.FileMajorPart & "." & vers.FileMinorPart
        vers = Nothing
        AppVersion = pstrVersion
    End Function

    Protected Friend Function AppPath() As String
        'return the exe path
        Dim strTemp As String
        Dim strTempFilename As String

        ' Full path of the running assembly. Dir returns just its file name, so removing that name
        ' plus one character for the backslash leaves the folder. For example,
        ' "C:\App\Payroll.exe" (18 characters) minus "Payroll.exe" (11) minus 1 gives Left 6,
        ' which is "C:\App".
        strTemp = System.Reflection.Assembly.GetExecutingAssembly().Location
        strTempFilename = Dir(strTemp)
        AppPath = Left(strTemp, Len(strTemp) - Len(strTempFilename) - 1)
    End Function

    ''' <summary>
    ''' Read-only in effect: the setter discards any value, so the extension can only change through
    ''' strDBExtension.
    ''' </summary>
    Public Property DBExtension()
        Get
            DBExtension = strDBExtension
        End Get
        Set(ByVal Value)
            'we cant change the DBExtension
        End Set
    End Property

    Public Property TrialPayrollPathandName()
        Get
            ' Fixed location of the trial database under the program folder, for example
            ' "C:\App\UserDataBase\PayrollTrial.mde". Assigning to this property has no effect.
            TrialPayrollPathandName = AppPath & "\UserDataBase\PayrollTrial." & DBExtension
        End Get
        Set(ByVal Value)
            'we can't change this value here
        End Set
    End Property

    Protected Friend Function PayrollFileName()
        'extracts the file name w/o path or extension
        Dim strTemp As String
        Dim strTempLen As Integer
        Dim strTempIdx As Integer

        ' Works on strPath, the payroll database path, not on an argument.
        strTemp = strPath
        strTempLen = Len(strTemp)
        strTempIdx = 1

        ' Each pass drops everything up to and including the first backslash. When none is left,
        ' InStr gives 0 and Mid(s, 1, len) returns the name unchanged, which ends the loop. For
        ' "C:\Data\Payroll.mde" the passes give "Data\Payroll.mde", then "Payroll.mde", then
        ' "Payroll.mde" again.
        While strTempIdx > 0
            strTempLen = Len(strTemp)
            strTempIdx = InStr(strTemp, "\")
            strTemp = Mid(strTemp, strTempIdx + 1, strTempLen - strTempIdx)
        End While

        ' Removes the last four characters, meaning a dot and a three-letter extension, so
        ' "Payroll.mde" becomes "Payroll". A name shorter than four characters would make the
        ' length negative and raise an error.
        strTemp = Mid(strTemp, 1, Len(strTemp) - 4)
        PayrollFileName = strTemp
    End Function


    ''' <summary>
    ''' Connection string for the payroll database at strPath. It is rebuilt on every read, so a
    ''' change to strPath takes effect at the next use. Share Deny None lets other connections open
    ''' the same file, and Engine Type=5 selects the Jet 4.0 format. The setter ignores its value.
    ''' </summary>
    Public Property strCnnPayroll()
        Get
            Dim strDataPath As String
            Dim strCnn As String

            strDataPath = strPath
            strCnn = "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; User ID=Admin;Data Source=" & strDataPath & "; Mode=Share Deny None;Extended Properties='' ; Jet OLEDB:System database=''; Jet OLEDB:Registry Path=''; Jet OLEDB:Database Password='" & strAccessPW
            strCnn = strCnn & "'; Jet OLEDB:Engine Type=5; Jet OLEDB:Database Locking Mode=1; Jet OLEDB:Global Partial Bulk Ops=2; Jet OLEDB:Global Bulk Transactions=1; Jet OLEDB:New Database Password=''; Jet OLEDB:Create System Database=False; Jet OLEDB:Encrypt Database=False; Jet OLEDB:Don't Copy Locale on Compact=False; Jet OLEDB:Compact Without Replica Repair=True; Jet OLEDB:SFP=False"
            strCnnPayroll = strCnn
        End Get
        Set(ByVal Value)
        End Set
    End Property

    Public Property strCnnTaxtable()
        Get
            Dim strpath As String
            Dim strCnn As String

            ' The tax table database always sits in the ProgramDataBase folder beside the
            ' executable. TaxTablesFound checks this same path.
            strpath = AppPath() & "\ProgramDataBase\TaxTables." & strDBExtension
            strCnn = "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; User ID=Admin;Data Source=" & strpath & "; Mode=Share Deny None;Extended Properties='' ; Jet OLEDB:System database=''; Jet OLEDB:Registry Path=''; Jet OLEDB:Database Password='" & strAccessPW
            strCnn = strCnn & "'; Jet OLEDB:Engine Type=5; Jet OLEDB:Database Locking Mode=1; Jet OLEDB:Global Partial Bulk Ops=2; Jet OLEDB:Global Bulk Transactions=1; Jet OLEDB:New Database Password=''; Jet OLEDB:Create System Database=False; Jet OLEDB:Encrypt Database=False; Jet OLEDB:Don't Copy Locale on Compact=False; Jet OLEDB:Compact Without Replica Repair=True; Jet OLEDB:SFP=False"
            strCnnTaxtable = strCnn
        End Get
        Set(ByVal Value)
        End Set
    End Property


    ''' <summary>
    ''' Default indexed property, so an instance indexed with a file path, such as helper(path),
    ''' yields a connection string for that file with the same password and options as the payroll
    ''' connection.
    ''' </summary>
    Default Public Property strCnnGeneric(ByVal strpath As String)
        Get
            Dim strCnn As String
            strCnn = "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; User ID=Admin;Data Source=" & strpath & "; Mode=Share Deny None;Extended Properties='' ; Jet OLEDB:System database=''; Jet OLEDB:Registry Path=''; Jet OLEDB:Database Password='" & strAccessPW
            strCnn = strCnn & "'; Jet OLEDB:Engine Type=5; Jet OLEDB:Database Locking Mode=1; Jet OLEDB:Global Partial Bulk Ops=2; Jet OLEDB:Global Bulk Transactions=1; Jet OLEDB:New Database Password=''; Jet OLEDB:Create System Database=False; Jet OLEDB:Encrypt Database=False; Jet OLEDB:Don't Copy Locale on Compact=False; Jet OLEDB:Compact Without Replica Repair=True; Jet OLEDB:SFP=False"
            strCnnGeneric = strCnn
        End Get
        Set(ByVal Value)
        End Set
    End Property

    ''' <summary>
    ''' Shared, so it can be called without an instance. It returns True only when the statement
    ''' ran. On any error it shows the message and returns the default False, so callers can test
    ''' the result instead of catching.
    ''' </summary>
    Protected Friend Shared Function DBExecuteNonQuery(ByVal strQuery As String, ByVal strCnn As String) As Boolean

        Try

            Dim cnn As New OleDb.OleDbConnection(strCnn)
            Dim cmd As New OleDb.OleDbCommand(strQuery, cnn)

            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            DBExecuteNonQuery = True

            cnn.Close()
        Catch
            MsgBox("Data update encountered problems" & vbCrLf & Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Fill opens and closes the connection itself when it is closed, and it appends to any rows
    ''' already in tblData. Callers that reuse a table must clear it first. Errors are shown here
    ''' and not rethrown, so a caller only sees an unchanged or partly filled table.
    ''' </summary>
    Protected Friend Sub GetTable(ByRef tblData As DataTable, ByVal strQuery As String, ByVal strcnn As String)
        'sub stub to populate a table
        Dim cnn As New OleDb.OleDbConnection(strcnn)
        Dim dacmnd As New OleDb.OleDbDataAdapter(strQuery, cnn)

        Try
            dacmnd.Fill(tblData)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description)
        End Try
        cnn.Close()
    End Sub

    ''' <summary>
    ''' Nothing happens for a Nothing table. Otherwise the command builder derives the insert,
    ''' update and delete commands from strQuery, so the query must select from a single table that
    ''' includes its primary key. Only rows whose RowState is changed are written.
    ''' </summary>
    Protected Friend Sub SaveDataTableToDB(ByRef tblSource As DataTable, ByVal strQuery As String, ByVal strcnn As String)
        If tblSource Is Nothing Then Exit Sub

        Dim cnn As New OleDb.OleDbConnection(strcnn)
        Dim dadt As OleDb.OleDbDataAdapter
        Dim dacb As OleDb.OleDbCommandBuilder


        dadt = New OleDb.OleDbDataAdapter(strQuery, cnn)
        dacb = New OleDb.OleDbCommandBuilder(dadt)

        Try
            dadt.Update(tblSource)
        Catch
            MsgBox(Err.Description)
        End Try

        cnn.Close()
    End Sub

    ''' <summary>
    ''' The UserPW table is treated as holding at most one row, with ID 1. Every existing row is
    ''' deleted before the new one is inserted, and the delete's result is not checked.
    ''' </summary>
    Protected Friend Sub WriteDBPW(ByVal strPassword)
        'stores the password for this database

        Dim strQuery
        Dim boolOK As Boolean
        'first clear out the table

        strQuery = "Delete * from UserPW "
        boolOK = DBExecuteNonQuery(strQuery, strCnnPayroll)

        Dim strPW As String
        strPW = strPassword

        ' An empty password is stored as a row with only ID set, leaving PW empty. ReadDBPW reads
        ' that back as "".
        If Len(strPW) = 0 Then
            strPW = " "
            strQuery = "INSERT INTO UserPW (ID) VALUES (1)"
            boolOK = DBExecuteNonQuery(strQuery, strCnnPayroll)
        Else
            ' OleDb parameters are positional: the ? takes the first added parameter, and the name
            ' "@PW" is not used to match it.
            strQuery = "INSERT INTO UserPW ( ID, PW) VALUES (1 , ?)"
            Try
                Dim cnn As New OleDb.OleDbConnection(strCnnPayroll)
                Dim cmd As New OleDb.OleDbCommand(strQuery, cnn)
                cmd.Parameters.AddWithValue("@PW", strPW)
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cnn.Close()
            Catch
                MsgBox("Data update encountered problems" & vbCrLf & Err.Description)
            End Try
        End If
    End Sub

    Protected Friend Function TaxTablesFound() As Boolean
        Dim strTaxTableFileName As String
        Dim strFound

        strTaxTableFileName = AppPath() & "\ProgramDataBase\TaxTables." & strDBExtension
        ' Dir$ returns "" when the file does not exist, so this tests for presence without opening
        ' the database.
        strFound = Dir$(strTaxTableFileName)
        If strFound <> "" Then
            TaxTablesFound = True
        Else
            TaxTablesFound = False
        End If
    End Function

    ''' <summary>
    ''' GetTable already reports its own errors, so on failure the caller still receives a table,
    ''' which may be empty.
    ''' </summary>
    Protected Friend Function GetCompanyTable(ByVal strCnn As String) As DataTable
        'sub stub to populate a table

        Dim tblCompany As New DataTable
        Dim strQuery As String
        strQuery = "SELECT * FROM Company"

        Try
            GetTable(tblCompany, strQuery, strCnn)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description)
        End Try

        GetCompanyTable = tblCompany

    End Function

    Protected Friend Function GetStatesTable(ByVal strCnn As String) As DataTable
        'sub stub to populate a table

        Dim strQuery As String
        ' Rows come back sorted by StateName, in the order a bound list would show them.
        strQuery = "SELECT * FROM States ORDER BY [StateName]"

        Dim tblStates As New DataTable

        Try
            GetTable(tblStates, strQuery, strCnn)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description)
        End Try

        GetStatesTable = tblStates

    End Function

    ''' <summary>
    ''' Fixed two-row list, S for Single and M for Married, for binding to a list control. No
    ''' database is read.
    ''' </summary>
    Protected Friend Function GetMaritalStatusTable() As DataTable
        'sub stub to populate a table

        Dim tblStatus As New DataTable
        Dim drwRow As DataRow

        drwRow = tblStatus.NewRow()

        tblStatus.Columns.Add("StatusAbbr", GetType(String))
        tblStatus.Columns.Add("Status", GetType(String))

        drwRow("StatusAbbr") = "S"
        drwRow("Status") = "Single"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "M"
        drwRow("Status") = "Married"
        tblStatus.Rows.Add(drwRow)

        GetMaritalStatusTable = tblStatus


    End Function

    ''' <summary>
    ''' Each True flag adds one row, always in the order O, S, H, M, B, M, J, no matter how many
    ''' flags are set. For example, only blnSingle and blnMarriedFileJoint give the rows S and J.
    ''' Both blnMarried1Income and blnMarriedFileSeparate produce the abbreviation "M", so when both
    ''' are set two rows share the same StatusAbbr.
    ''' </summary>
    Protected Friend Function GetMaritalStatusStatesTable(ByVal blnZeroExemptions As Boolean, ByVal blnSingle As Boolean, ByVal blnHeadOfHousehold As Boolean, ByVal blnMarried1Income As Boolean, ByVal blnMarried2Income As Boolean, ByVal blnMarriedFileSeparate As Boolean, ByVal blnMarriedFileJoint As Boolean) As DataTable
        'sub stub to populate a table

        Dim tblStatus As New DataTable
        Dim drwRow As DataRow

        ' This first row is never added. It only gives later statements a way to reach the table
        ' through drwRow.Table. With every flag False the table has its two columns and no rows.
        drwRow = tblStatus.NewRow()

        tblStatus.Columns.Add("StatusAbbr", GetType(String))
        tblStatus.Columns.Add("Status", GetType(String))

        If blnZeroExemptions Then
            drwRow = drwRow.Table.NewRow()
            drwRow("StatusAbbr") = "O"
            drwRow("Status") = "Zero Exemptions"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnSingle Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "S"
            drwRow("Status") = "Single"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnHeadOfHousehold Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "H"
            drwRow("Status") = "Head of Houshold"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnMarried1Income Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "M"
            drwRow("Status") = "Married"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnMarried2Income Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "B"
            drwRow("Status") = "Married (Dual Incomes)"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnMarriedFileSeparate Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "M"
            drwRow("Status") = "Married (Filing Seperate)"
            tblStatus.Rows.Add(drwRow)
        End If

        If blnMarriedFileJoint Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "J"
            drwRow("Status") = "Married (Filing Joint)"
            tblStatus.Rows.Add(drwRow)
        End If

        GetMaritalStatusStatesTable = tblStatus


    End Function

    ''' <summary>
    ''' Rows A to E are always present. F is added only when blnAtoE is False, giving six rows
    ''' instead of five.
    ''' </summary>
    Protected Friend Function GetMaritalStatusStatesTable_Letters(ByVal blnAtoE As Boolean) As DataTable
        Dim tblStatus As New DataTable
        Dim drwRow As DataRow

        drwRow = tblStatus.NewRow()

        tblStatus.Columns.Add("StatusAbbr", GetType(String))
        tblStatus.Columns.Add("Status", GetType(String))

        drwRow("StatusAbbr") = "A"
        drwRow("Status") = "A"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "B"
        drwRow("Status") = "B"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "C"
        drwRow("Status") = "C"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "D"
        drwRow("Status") = "D"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "E"
        drwRow("Status") = "E"
        tblStatus.Rows.Add(drwRow)

        If Not blnAtoE Then
            drwRow = drwRow.Table.NewRow
            drwRow("StatusAbbr") = "F"
            drwRow("Status") = "F"
            tblStatus.Rows.Add(drwRow)
        End If

        GetMaritalStatusStatesTable_Letters = tblStatus

    End Function

    ''' <summary>
    ''' Fixed two-row list: R for Resident and N for Non Resident.
    ''' </summary>
    Protected Friend Function GetResidentStatusTable() As DataTable
        'sub stub to populate a table

        Dim tblStatus As New DataTable
        Dim drwRow As DataRow

        drwRow = tblStatus.NewRow()

        tblStatus.Columns.Add("StatusAbbr", GetType(String))
        tblStatus.Columns.Add("Status", GetType(String))

        drwRow("StatusAbbr") = "R"
        drwRow("Status") = "Resident"
        tblStatus.Rows.Add(drwRow)

        drwRow = drwRow.Table.NewRow
        drwRow("StatusAbbr") = "N"
        drwRow("Status") = "Non Resident"
        tblStatus.Rows.Add(drwRow)

        GetResidentStatusTable = tblStatus

    End Function

    ''' <summary>
    ''' Returns True when the caller should not submit: the user answered No or Cancel, or an error
    ''' occurred, which is shown. Returns False when no archived check matches or the user answers
    ''' Yes.
    ''' </summary>
    Protected Friend Function CheckFoundInArchive(ByVal strTableName As String, ByVal strDate As String) As Boolean

        CheckFoundInArchive = False
        Dim tblTempTable As New DataTable
        Dim tblTempTable2 As New DataTable
        Dim strQuery As String
        Dim strcnn As String
        Dim strSSN As String
        Dim strLName As String
        Dim strFName As String
        Dim strNames As String
        Dim strSSNs As String
        Const msgstylebtn As Integer = MsgBoxStyle.YesNoCancel

        ' strTableName must have SSN, LName and FName columns. A row with a null in any of them
        ' fails the assignment to String, which goes to the Catch and returns True.
        strQuery = "SELECT * FROM " & strTableName
        strcnn = strCnnPayroll

        Try
            tblTempTable.Clear()
            GetTable(tblTempTable, strQuery, strcnn)

            ' Collects one indented name-and-SSN block for each employee already archived for
            ' strDate. It stays "" when there is no match, so an empty or unmatched table never
            ' prompts.
            strSSNs = ""
            If tblTempTable.Rows.Count > 0 Then
                With tblTempTable
                    Dim rcnt As Integer
                    For rcnt = 0 To .Rows.Count - 1
                        strSSN = .Rows(rcnt).Item("SSN")
                        strLName = .Rows(rcnt).Item("LName")
                        strFName = .Rows(rcnt).Item("FName")

                        'check to see if the check already exists in the payroll history
                        strQuery = "SELECT * FROM PayrollArchive where SSN = '" & Replace(strSSN, "'", "''") & "' And DateEndPeriod =#" & strDate & "#"
                        ' Fill appends rows, so this Clear is what stops an earlier employee's
                        ' archive match from flagging every later employee. Fill is called here, not
                        ' through GetTable, so a failed lookup reaches the Catch and blocks the
                        ' submit.
                        tblTempTable2.Clear()
                        Call New OleDb.OleDbDataAdapter(strQuery, New OleDb.OleDbConnection(strcnn)).Fill(tblTempTable2)

                        ' For example, with two employees where only the second has an archived
                        ' check for that date, only the second employee's name and SSN appear in
                        ' the prompt.
                        If tblTempTable2.Rows.Count > 0 Then
                            strSSNs = strSSNs & vbCrLf & vbCrLf & Space(5) & strLName & ", " & strFName _
                                    & vbCrLf & Space(5) & "SSN: " & strSSN
                        End If

                    Next rcnt
                End With
            End If

            If strSSNs <> "" Then

                strNames = "POTENTIAL DUPLICATE CHECKS!"
                strNames = strNames & vbCrLf & "Check(s) for the following employee(s) already exist in the payroll history for specified payroll date:"
                Dim confirmmsg As String
                confirmmsg = "These item(s) could be duplicates checks. Please verify the payroll date is correct. "
                confirmmsg = confirmmsg & vbCrLf & vbCrLf & "Are you sure you want to submit this data?"

                strNames = strNames & strSSNs & vbCrLf & vbCrLf & confirmmsg
                Dim msgTitle As String = "Submit Record"

                'DO NOT DELETE
                Dim msgresult As Integer
                msgresult = MsgBox(strNames, msgstylebtn, msgTitle)

                ' Only an explicit Yes lets the submit go ahead. No and Cancel both return True.
                If (msgresult <> MsgBoxResult.Yes) Then
                    CheckFoundInArchive = True
                End If

            End If

        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description)
            CheckFoundInArchive = True
        End Try

    End Function

    ''' <summary>
    ''' The result is untyped: the stored password, "" when no password is set, or Nothing when the
    ''' read fails. Callers can tell a failure from an empty password.
    ''' </summary>
    Protected Friend Function ReadDBPW()
        'returns password for this database
        Dim strpassword As String

        Dim tblPW As New DataTable
        Dim strQuery As String

        Try
            strQuery = "SELECT * FROM UserPW Where ID=1"
            GetTable(tblPW, strQuery, strCnnPayroll)

            ' The value is read through ToString, so an empty PW column reads as "".
            If tblPW.Rows.Count > 0 Then
                strpassword = tblPW.Rows(0).Item("PW").ToString()
            Else
                ' When row ID 1 is missing, a row with an empty password is created, so later
                ' reads find it.
                WriteDBPW("")
                strpassword = ""
            End If

            ReadDBPW = strpassword
        Catch
            MsgBox("Unable access database password" & vbCrLf & Err.Description)
            ReadDBPW = Nothing
        End Try

    End Function

    Protected Friend Function ReadPayPeriodDesc() As String
        'returns payperioddesc

        Dim cnn As New OleDb.OleDbConnection(strCnnPayroll)
        Dim cmd As New OleDb.OleDbCommand
        Dim dareader As OleDb.OleDbDataReader

        Dim strQuery As String
        Dim strPayPeriodDesc As String

        Try
            cnn.Open()
            cmd.Connection = cnn

            strQuery = "SELECT PayPerioddesc FROM Company Where ID=1"
            cmd.CommandText = strQuery
            dareader = cmd.ExecuteReader

            ' Every matching row overwrites the value and the last one read wins. With no row, the
            ' uninitialised string is returned. Any error returns "".
            While dareader.Read()
                strPayPeriodDesc = dareader.Item("PayPeriodDesc").ToString()
            End While

            dareader.Close()
            cnn.Close()
            ReadPayPeriodDesc = strPayPeriodDesc
        Catch
            ReadPayPeriodDesc = ""
        End Try

    End Function


    Protected Friend Function ReadUserdbVersion() As String
        'returns payroll db version

        Dim cnn As New OleDb.OleDbConnection(strCnnPayroll)
        Dim cmd As New OleDb.OleDbCommand
        Dim dareader As OleDb.OleDbDataReader

        Dim strQuery As String
        Dim strVersion As String

        Try
            cnn.Open()
            cmd.Connection = cnn

            ' TOP 1 with a descending LastUpdate picks the newest version row. Jet's TOP also
            ' returns tied rows, so with ties the loop keeps the last one read.
            strQuery = "SELECT TOP 1 LastUpdate, PayrollDBVersion FROM Version  Order by LastUpdate Desc"
            cmd.CommandText = strQuery
            dareader = cmd.ExecuteReader

            While dareader.Read()
                strVersion = dareader.Item("PayrollDBVersion").ToString()
            End While

            dareader.Close()
            cnn.Close()

            ReadUserdbVersion = strVersion
        Catch
            ReadUserdbVersion = ""
        End Try

    End Function

    Protected Friend Function ReadTaxTabledbVersion() As String
        'returns taxtabledbversion

        Dim cnn As New OleDb.OleDbConnection(strCnnTaxtable)
        Dim cmd As New OleDb.OleDbCommand
        Dim dareader As OleDb.OleDbDataReader

        Dim strQuery As String
        Dim strVersion As String

        Try
            cnn.Open()
            cmd.Connection = cnn

            ' Same pattern as ReadUserdbVersion, but run against the tax table database's own
            ' Version table.
            strQuery = "SELECT TOP 1 LastUpdate, TaxTableDBVersion FROM Version  Order by LastUpdate Desc"
            cmd.CommandText = strQuery
            dareader = cmd.ExecuteReader

            While dareader.Read()
                strVersion = dareader.Item("TaxtableDBVersion").ToString()
            End While

            dareader.Close()
            cnn.Close()

            ReadTaxTabledbVersion = strVersion
        Catch
            ReadTaxTabledbVersion = ""
        End Try

    End Function


    Protected Friend Function ReadTaxTabledbYear() As Integer
        'returns tax table db Year
        Dim cnn As New OleDb.OleDbConnection(strCnnTaxtable)
        Dim cmd As New OleDb.OleDbCommand
        Dim dareader As OleDb.OleDbDataReader

        Dim strQuery As String
        Dim intYear As Integer

        Try
            cnn.Open()
            cmd.Connection = cnn

            ' Takes the latest year found in the weekly rates table. The result stays 0 both when
            ' the table is empty and when an error occurs.
            strQuery = "SELECT TOP 1 Year FROM IncomeTaxRatesWeekly  Order by Year Desc"
            cmd.CommandText = strQuery
            dareader = cmd.ExecuteReader

            While dareader.Read()
                intYear = dareader.Item("Year")
            End While

            dareader.Close()
            cnn.Close()

            ReadTaxTabledbYear = intYear
        Catch
            ReadTaxTabledbYear = 0
        End Try

    End Function

    Protected Friend Function GetEmployeeCount() As String
        'returns employee count

        Dim cnn As New OleDb.OleDbConnection(strCnnPayroll)
        Dim cmd As New OleDb.OleDbCommand
        Dim dareader As OleDb.OleDbDataReader

        Dim strQuery As String
        Dim intRecCount As Integer

        Try
            cnn.Open()
            cmd.Connection = cnn

            ' The alias gives the count a fixed column name. The reader's name lookup ignores
            ' case, so "Empcnt" finds EmpCnt.
            strQuery = "SELECT Count(*) as EmpCnt FROM Employee"
            cmd.CommandText = strQuery
            dareader = cmd.ExecuteReader

            ' "Expr1000" is default name for count
            While dareader.Read()
                intRecCount = dareader.Item("Empcnt").ToString
            End While

            dareader.Close()
            cnn.Close()
            ' The Integer count is returned as a String, so an error gives "0".
            GetEmployeeCount = intRecCount
        Catch
            GetEmployeeCount = 0
        End Try

    End Function

    Protected Friend Sub CompactPayrollDB()
        Dim strNewDB As String
        Dim intIndex As Integer

        Dim varBackupFile As String
        Dim strSourceName As String

        Dim varOrigFile As String
        Dim varSourceName As String

        ' JRO's CompactDatabase writes a compacted copy to a new file and leaves the source in
        ' place. Jet needs exclusive access to the source, so the compact fails while the database
        ' is open elsewhere.
        Dim oJetEngine As New JRO.JetEngine

        ' Length of the folder part of strPath, including its trailing backslash. For
        ' "C:\Data\Payroll.mde": 19 - 7 ("Payroll") - 3 ("mde") - 1 = 8, so Left gives "C:\Data\"
        ' and the new file is "C:\Data\Payroll_New.mde".
        intIndex = Len(strPath) - Len(PayrollFileName()) - Len(strDBExtension) - 1
        strNewDB = Left(strPath, intIndex) & PayrollFileName() & "_New." & strDBExtension

        'clear out any new database that still exists
        Try
            strSourceName = Dir(strNewDB)
            ' A leftover _New file would make the compact fail because its target already exists,
            ' so it is deleted first.
            If strSourceName <> "" Then Kill(strNewDB)

            oJetEngine.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPath & ";Jet OLEDB:Database Password='" & strAccessPW & "';", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strNewDB & ";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Password='" & strAccessPW & "'")

        Catch
            MsgBox("Database Compact Failed! " & Err.Description)
            ' If the compact fails, nothing has been renamed yet and the original file is
            ' untouched.
            Exit Sub
        End Try

        'clear out the older backup. if it exists
        varBackupFile = Left(strPath, intIndex) & PayrollFileName() & "_Old." & strDBExtension

        Try
            'get rid of the backup file if it exists
            varSourceName = Dir(varBackupFile)
            If varSourceName <> "" Then Kill(varBackupFile)

            varOrigFile = strPath
            strSourceName = varBackupFile
            ' The original must move aside before the compacted copy can take its name, because
            ' Rename fails when the target exists. If any later step fails, the Catch skips the
            ' rest, and the data can be left under the _Old or _New name.
            If Dir$(varOrigFile) <> "" Then Rename(varOrigFile, strSourceName)

            varOrigFile = strNewDB
            strSourceName = strPath
            If Dir$(varOrigFile) <> "" Then
                Rename(varOrigFile, strSourceName)
            End If

            'get rid of the extra file (old db) if it exists
            varSourceName = Dir(varBackupFile)
            ' The pre-compact copy is deleted once the swap succeeds, so no backup is kept after a
            ' normal run.
            If varSourceName <> "" Then Kill(varBackupFile)
        Catch
            MsgBox("Backup encountered problems. " & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' A numeric input is returned as it was given, keeping its type, so "12.5" stays the string
    ''' "12.5". Anything non-numeric, including Nothing, becomes the Integer 0.
    ''' </summary>
    Protected Friend Function NumberCheck(ByVal varInput) As Object
        If (IsNumeric(varInput)) Then
            Return (varInput)
        Else
            Return (0)
        End If

    End Function

End Class
