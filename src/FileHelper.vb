Option Compare Text

Imports System.Windows.Forms.MessageBox
Public Class FileHelper
    Private strDBPassword As String
    Private dbh As DBHelper = New DBHelper
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    Sub New()
        OpenFileDialog1 = New OpenFileDialog
        SaveFileDialog1 = New SaveFileDialog
    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ' Mono's file dialogs give paths with "/". The program builds its own paths from AppPath and
    ' "\", and splits and compares them in that form, so a chosen path is put into it.
    Private Function ProgramPath(ByVal strFile As String) As String
        ProgramPath = Replace(strFile, "/", "\")
        If ProgramPath.StartsWith(Replace(dbh.AppPath, "/", "\") & "\") Then ProgramPath = dbh.AppPath & Mid(ProgramPath, Len(dbh.AppPath) + 1)
    End Function

    Protected Friend Function ImportTaxtableFile() As Boolean
        ' This allows the user to import the latest Version of Taxtables into the users program database
        '
        Dim drs As New DataTable
        Dim cn As String
        Dim strImportFile As String
        Dim strTaxTableFile As String
        Dim strMsg As String
        Dim strQuery As String
        Dim strError As String

        ' Get the file path and name that the user wants to open.
        With OpenFileDialog1
            .FileName = ""
            .Title = "Select file to be opened"
            .Filter = dbh.DBExtension & " files (Taxtables." & dbh.DBExtension & ")|Taxtables." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strImportFile = ProgramPath(OpenFileDialog1.FileName)

            ' Make sure that the version file is at least in the right format to allow
            ' any of the tables to be read. 
            Try
                cn = dbh(strImportFile)
                strQuery = "Select * from Version"

                dbh.GetTable(drs, strQuery, cn)

                With drs
                    If .Columns(0).ColumnName <> "TaxTableDBVersion" Then
                        strMsg = "This is not a valid taxtable file"
                        MsgBox(strMsg)
                        Exit Function
                    End If
                End With

            Catch
                strError = "Unable to open Taxtable file." & vbNewLine & Err.Description
                MsgBox(strError)
                Return False
            End Try

            Try
                ' Rename the current users Taxtable file to Taxtable_Date. this will
                ' incase the user tries to import the same file again. this file will be overwritten
                ' if the user imports a file more than once in the same day.
                strTaxTableFile = dbh.AppPath & "\ProgramDataBase\TaxTables." & dbh.DBExtension
                If strImportFile = strTaxTableFile Then
                    MsgBox("The file you selected is the current Taxtable database file.")
                    Exit Function
                Else
                    Dim strFileToSave As String = dbh.AppPath & "\ProgramDataBase\TaxTables_" & Format(Now, "MMddyyyy.") & dbh.DBExtension

                    If Dir(strFileToSave) <> "" Then
                        Kill(strFileToSave)
                    End If

                    If Dir(strTaxTableFile) <> "" Then
                        Rename(strTaxTableFile, strFileToSave)
                    End If

                End If
            Catch
                MsgBox("Unable to remove current Tax Tables")
                Return False
            End Try

            Try
                If Dir(strTaxTableFile) <> "" Then
                    Kill(strTaxTableFile)
                End If

                FileCopy(strImportFile, strTaxTableFile)
            Catch
                MsgBox("Unable to import the new Tax Tables")
                Return False
            End Try

            MsgBox("Tax tables imported successfully")
            Return True
        End If



        MsgBox("Tax tables inport was canceled")
        Return False

    End Function

    Protected Friend Function CreateNewPayrollFile() As Boolean

        Dim strFileToOpen As String
        Dim strPathToOpen As String = dbh.AppPath & "\UserDataBase"
        ' Get the file path and name that the user wants to save to.
        With SaveFileDialog1
            .FileName = ""
            .Title = "Create New Payroll File"
            .Filter = dbh.DBExtension & " files (*." & dbh.DBExtension & ")|*." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = strPathToOpen
            .OverwritePrompt = False
        End With

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            With SaveFileDialog1
                If Dir(.FileName) <> "" Then
                    MsgBox(.FileName & " already exists. " & vbNewLine & _
                        "This file can not be overwritten. Please enter another name for your file.")
                    Exit Function
                Else
                    strFileToOpen = ProgramPath(.FileName)
                End If
            End With

        Else
            Return False
        End If


        Dim strBlankPayrollFile As String = dbh.AppPath & "\ProgramDataBase\BlankPayroll"

        Try
            FileCopy(strBlankPayrollFile, strFileToOpen)
        Catch
            Dim strErr As String = "Unable to create a new payroll file" & vbNewLine & Err.Description
            MsgBox(strErr)
            Return False
        End Try

        strPath = strFileToOpen
        Return True

    End Function

    Protected Friend Function SelectPayrollFileToOpen() As Boolean
        ' Select a payroll file to open if the user wants to switch files other than the one that is in use before
        ' the user opens a new file the current one is backed up.

        Dim strFileToOpen As String
        Dim strMsg As String
        Dim strPathToOpen As String = dbh.AppPath & "\UserDataBase"
        Dim strError As String

        ' Get the file path and name that the user wants to open.
        With OpenFileDialog1
            .FileName = ""
            .Title = "Select file to be opened"
            .Filter = dbh.DBExtension & " files (" & dbh.DBExtension & ")|*." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = strPathToOpen
        End With

        Dim dt As New DataTable
        Dim cn As String

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strFileToOpen = ProgramPath(OpenFileDialog1.FileName)
            ' Make sure that the version file is at least in the right format to allow
            ' any of the tables to be read. 
            Try
                cn = dbh(strFileToOpen)
                Dim strQuery As String = "Select * from Version"
                dbh.GetTable(dt, strQuery, cn)

                With dt
                    If .Columns(0).ColumnName <> "PayrollDBVersion" Then
                        strMsg = "This is not a valid recovery file"
                        MsgBox(strMsg)
                        Exit Function
                    End If
                End With
            Catch
                strError = "Unable to open payroll file." & vbNewLine & Err.Description
                MsgBox(strError)
                Return False
            End Try

        Else
            Return False
        End If


        strPath = strFileToOpen
        Return True


    End Function

    Protected Friend Function CreateBackupPayrollFile() As Boolean
        'strFilePathName must be similar to the following:
        'c:\new\testdb.mdb
        ' it is the complete path and name of the file.
        ' The .mdb is the Access extension for a database file
        '
        Dim strBackupFile As String
        Dim strPayrollName As String = dbh.PayrollFileName
        Dim strPayrollPath As String = dbh.AppPath & "\UserDataBase\" & strPayrollName & "." & dbh.DBExtension
        Dim strPathToOpen As String = dbh.AppPath & "\UserDataBase"
        ' Get the file path and name that the user wants the backup saved to.
        With SaveFileDialog1
            .Title = "Enter backup file name. (No Extention)"
            .Filter = dbh.DBExtension & " files (*." & dbh.DBExtension & ")|*." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = strPathToOpen
            .FileName = strPayrollName & "_Backup"
            .OverwritePrompt = True
        End With

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            With SaveFileDialog1
                strBackupFile = .FileName
            End With

        Else
            Exit Function
        End If

        dbh.CompactPayrollDB()

        ' Create a copy of the current Payroll database
        Try
            FileCopy(strPayrollPath, strBackupFile)
            CreateBackupPayrollFile = True
        Catch
            MsgBox("Backup Failed." & vbNewLine & Err.Description)
        End Try

    End Function

    Protected Friend Function ReadPayrollDBPath() As String
        Dim dt2 As DataTable
        Dim strPayrollDBPath As String

        Try
            dt2 = ReadUserXMLFile().Tables("UserSettings")
            If ReadUserXMLFile().Tables("UserSettings").Rows.Count > 0 Then
                strPayrollDBPath = dt2.Rows(0).Item("PayrollDBPath")
            Else
                strPayrollDBPath = ""
            End If

            dt2 = Nothing
            Return strPayrollDBPath
        Catch
            strPayrollDBPath = 1
            Return strPayrollDBPath
        End Try
    End Function

    Protected Friend Sub WritePayrollDBPathToXMLFile(ByVal strPayrollDBPath As String)
        Dim ds As New DataSet
        Dim strXMLFullPath As String = dbh.AppPath & "\ProgramDataBase\UserSettings.xml"

        ' Does the file exist?
        If Dir(strXMLFullPath) <> "" Then
            Try
                ds.ReadXml(strXMLFullPath)
            Catch
                ds = CreateUserSettingDataSet(strXMLFullPath)
            End Try
        Else
            ds = CreateUserSettingDataSet(strXMLFullPath)
        End If

        ' Strange indeed. I noticed the problem on a XP machine.
        ' If the path to the xml file is c:\UnZipedXMLFiles\*.xml
        ' solves the problem. When saving to c:\UnZipedXMLFiles the
        ' file name of the xml file has to be different from the
        ' table name in the DataTable of the DataSet. even the case
        ' has to be different. I was getting an invalid character error.
        ' I think the problem was cause because I had a DataTable named "Router"
        ' the xml file name was "router.xml". since we are going to change to a 
        ' see if there is a difinition problem with Win 7. I discovered the problem
        ' happines on a XP machine also.
        ds.Tables("UserSettings").Rows(0).Item("PayrollDBPath") = strPayrollDBPath

        Try
            ds.WriteXml(strXMLFullPath)
        Catch

        End Try

    End Sub

    Private Function ReadUserXMLFile() As DataSet
        ' Check to see if the file is there before trying to read the file


        Dim ds As New DataSet
        Dim strXMLFullPath As String = dbh.AppPath & "\ProgramDataBase\UserSettings.xml"

        ' Does the file exist?
        If Dir(strXMLFullPath) <> "" Then
            Try
                ds.ReadXml(strXMLFullPath)
                Return ds
            Catch
                '
                '   Create a new settings Dataset if the file can not be read and return it
                '
                Return CreateUserSettingDataSet(strXMLFullPath)
            End Try
        Else
            ' ********************************************************
            '   Create table column setup
            '   create new row following that same setup
            ' ********************************************************

            Return CreateUserSettingDataSet(strXMLFullPath)
        End If

    End Function

    Private Function CreateUserSettingDataSet(ByVal strSourceName As String) As DataSet
        'Set Up Table and Columns
        'This is great for adding other tables with an existing Dataset.
        ' Will this create a problem???? If the user switches from Payroll to another
        ' MelteTo program. Then we will need to have their UserName, Company Name and PayrollDB path
        ' in the UserSetting so we can make sure that we are reading the correct file when we
        ' open DorneVia again.

        Dim ds As New DataSet
        'Create Table Object
        Dim dt As New DataTable("UserSettings")

        'Create Columns
        dt.Columns.Add("PayrollDBPath", GetType(System.String))

        'Add table to DataSet
        ds.Tables.Add(dt)

        'Add Or Insert Rows into DataTable:
        Dim ri As DataRow = dt.NewRow
        'Set Values for Row
        ri.Item("PayrollDBPath") = ""

        'Add Row to DataTable
        dt.Rows.Add(ri)

        Return ds

    End Function


End Class
