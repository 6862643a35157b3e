''' <summary>
''' Lets the user name five user-defined wage slots, stored as the rows with IDs 1 to 5 in
''' UDPayrollWages, by typing a description or copying one from a list read over a second
''' connection. On load the form seeds those five rows if the table is empty, fills mdtReadDB and
''' the text boxes, then locks every slot that already has non-zero amounts in PayrollArchive, so it
''' can only be reopened through its edit button after a confirmation. Each text change writes
''' straight into the matching row of mdtReadDB and turns on Save and Cancel. Save writes the table
''' back and re-applies the locks. Cancel reloads from the database. Closing with Save still enabled
''' saves first.
''' </summary>
Public Class frmSetupWageItem
    Inherits System.Windows.Forms.Form

    'Required for Windows Form Designer support
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxtable = dbh.strCnnTaxtable
        ' The handler is attached once, here, rather than in initilizeBinding, so reloading
        ' through Cancel does not subscribe it again.
        AddHandler mdtReadDB.ColumnChanged, AddressOf columnchanged
    End Sub
    '-------------------------------------------------------------------------------------------------

#Region "Variable Declaration"
    Private WithEvents bmb1 As System.Windows.Forms.BindingManagerBase
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    Private mstrQuery As String
    Private mstrCnnPayroll As String
    Private mstrCnnTaxtable As String
    ''' <summary>
    ''' Rows are kept in ID order, so row index 0 to 4 maps to txtDesc1 to txtDesc5 and to archive
    ''' slot 1 to 5.
    ''' </summary>
    Private mdtReadDB As New DataTable
    Private dbh As New DBHelper
#End Region
    '---------------------------------------------------------------------------------------------

#Region "Form Load and Closing"
    Private Sub frmSetupWageItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Validation: If the table is empty, insert 5 rows in the database table 
        Dim dt As New DataTable
        Dim strQuery As String = "SELECT *  FROM UDPayrollWages Order by  ID"
        dbh.GetTable(dt, strQuery, mstrCnnPayroll)

        ' IDs 1 to 5 are seeded only when the table has no rows at all; a partly filled table is
        ' not topped up.
        If dt.Rows.Count <= 0 Then
            For i As Integer = 1 To 5
                Dim strInsert As String
                strInsert = "INSERT INTO UDPayrollWages (ID) VALUES (" & CStr(i) & ")"
                DBHelper.DBExecuteNonQuery(strInsert, mstrCnnPayroll)
            Next
        End If
        ' Order matters: filling the text boxes raises their TextChanged handlers, which enable
        ' Save and Cancel, and DisableTextBoxDesc then switches them off again so the freshly
        ' loaded form does not look dirty.
        initilizeBinding()
        DisableTextBoxDesc()

    End Sub
    Protected Sub initilizeBinding()
        'Load Compensation list from database
        Try
            Dim dtList As New DataTable
            Dim strQueryList As String = "SELECT * FROM UDPayrollWageList ORDER BY ID"
            dbh.GetTable(dtList, strQueryList, mstrCnnTaxtable)
            ' DisplayMember and ValueMember are both Description, so SelectedValue yields the
            ' description text that the btnDescN handlers copy into a slot.
            With lstDesc
                .DisplayMember = "Description"
                .ValueMember = "Description"
                .DataSource = dtList
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With

            With mdtReadDB
                ' Clear drops the old rows but keeps the table object, so the ColumnChanged
                ' handler stays attached across reloads.
                .Clear()
                mstrQuery = "SELECT * FROM UDPayrollWages ORDER BY ID"
                dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)
            End With

            ' With fewer than five rows, these indexed reads throw, and the Catch below closes the
            ' form.
            With mdtReadDB
                ' Each assignment raises the matching TextChanged handler, which writes the same
                ' text back into its row.
                txtDesc1.Text = .Rows(0).Item("Description").ToString
                txtDesc2.Text = .Rows(1).Item("Description").ToString
                txtDesc3.Text = .Rows(2).Item("Description").ToString
                txtDesc4.Text = .Rows(3).Item("Description").ToString
                txtDesc5.Text = .Rows(4).Item("Description").ToString
            End With

            Dim strNote As String = ""
            strNote = strNote & "Notes:" & vbNewLine
            strNote = strNote & "Standard Wage Descriptions - Built-in wage descriptions that always appear as payroll inputs."
            strNote = strNote & vbNewLine & "Custom Wage Descriptions - Descriptions entered on this form by the user."
            strNote = strNote & " These are wages normally used by the company ( Ex. Commission, Tips , Bonus ....). "
            strNote = strNote & " Any description added here will also be included as a payroll input."
            LblNote.Text = strNote

        Catch ex As Exception
            ' Any failure while loading closes the form without showing a message.
            Me.Close()
        End Try

    End Sub

    Private Sub frmSetupWageItem_Closing(ByVal sender As Object, _
                          ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing


        ' A still-enabled Save button is the only unsaved-changes flag, so closing saves those
        ' edits through the save-and-close handler instead of discarding them.
        If btnSave.Enabled = True Then
            BntCompany_Click(sender, e)
        End If
    End Sub
#End Region
    '--------------------------------------------------------------------------------------------------
#Region " Binding Preparation "

    Protected Sub SaveToDatabase()
        If btnSave.Enabled = True Then
            ' The same query and connection that filled mdtReadDB are handed to the helper for
            ' writing it back.
            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
        End If

        ' Both buttons go off whether or not anything was written.
        btnSave.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Compares the proposed value with the row's Original version, the value as loaded. For
    ''' example, if row 2 was loaded as "Tips" and "Tip" is typed, they differ, so the edit is
    ''' committed and Save and Cancel are enabled.
    ''' </summary>
    Protected Sub columnchanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)

        If e.ProposedValue.ToString <> _
                    e.Row(e.Column, DataRowVersion.Original).ToString Then
            ' Commits the row's pending edit.
            e.Row.EndEdit()
            btnSave.Enabled = True
            btnCancel.Enabled = True
        End If

    End Sub

#End Region
    '-------------------------------------------------------------------------------------------------
#Region "Underfined wage item"

    'This method checks if  UDWageItem # has been associated with data in the payroll   

    Private Function UDWageItemUsed(ByVal intNumber As Integer) As Boolean

        Dim dt As DataTable
        Dim strValue As String
        Dim intCount As Integer
        Dim dr As DataRow
        Dim strSQL As String
        Dim blnUsage As Boolean = False

        dt = New DataTable
        ' For intNumber 3 this becomes: SELECT UDPay3Desc, Sum(UDPay3Val) AS SumOfUDVal FROM
        ' PayrollArchive WHERE ((UDPay3Desc<>'') AND (UDPay3Val<>0)) GROUP BY UDPay3Desc. Because
        ' intNumber is an Integer, only digits reach the column names.
        strSQL = "SELECT UDPay" & CStr(intNumber) & "Desc, Sum(UDPay" & intNumber.ToString & "Val) AS SumOfUDVal" & " " _
                    & "FROM PayrollArchive" & " " _
                    & "WHERE ((UDPay" & intNumber.ToString & "Desc<>'') AND (UDPay" & intNumber.ToString & "Val<>0)) GROUP BY UDPay" & intNumber.ToString & "Desc "

        dbh.GetTable(dt, strSQL, mstrCnnPayroll)

        strValue = ""
        intCount = 0
        ' The descriptions are joined, but only emptiness is tested. Since the first row already
        ' adds a leading space, the result is True exactly when the query returned at least one
        ' group.
        For Each dr In dt.Rows
            intCount = 1 + intCount
            If intCount = 1 Then
                strValue = strValue & " " & dr("UDPay" & intNumber.ToString & "Desc").ToString
            Else
                strValue = strValue & " / " & dr("UDPay" & intNumber.ToString & "Desc").ToString
            End If
        Next

        If strValue <> "" Then
            blnUsage = True
        End If

        Return blnUsage

    End Function

    '  WARNING message if  the underfined wage item has a value
    Private Function msgEditRecord() As Boolean

        Dim intYN As Integer
        Dim blnEdit As Boolean = False
        Dim strM As String
        strM = "Warning, this item has already been associated with payroll data." & vbNewLine & vbNewLine
        strM = strM & "Changing it may cause errors on summary reports and Year-To-Date calculations where payroll wages are included."
        strM = strM & " It is highly recommended that this description not be changed."
        strM = strM & " If it must be change, the new description must be equivalent in meaning to the old description."
        strM = strM & vbNewLine & vbNewLine & "Are you sure you want to change this description?"
        ' MsgBox returns the button pressed; it is compared with vbYes below.
        intYN = MsgBox(strM, MsgBoxStyle.YesNo, "WARNING!")

        ' Any answer other than Yes leaves the item locked.
        If intYN = vbYes Then
            blnEdit = True
        End If

        Return blnEdit

    End Function

    ''' <summary>
    ''' Recomputes every lock from the archive, running one query per slot. It only disables things:
    ''' a slot that is not in use keeps whatever Enabled state its text box already had.
    ''' </summary>
    Private Sub DisableTextBoxDesc()

        btnSave.Enabled = False
        btnCancel.Enabled = False

        ' Edit buttons start off, so only slots found in use in the archive offer one.
        btnEdit1.Enabled = False
        btnEdit2.Enabled = False
        btnEdit3.Enabled = False
        btnEdit4.Enabled = False
        btnEdit5.Enabled = False

        If UDWageItemUsed(1) Then
            txtDesc1.Enabled = False
            btnDesc1.Enabled = False
            btnEdit1.Enabled = True
        End If

        If UDWageItemUsed(2) Then
            txtDesc2.Enabled = False
            btnDesc2.Enabled = False
            btnEdit2.Enabled = True
        End If

        If UDWageItemUsed(3) Then
            txtDesc3.Enabled = False
            btnDesc3.Enabled = False
            btnEdit3.Enabled = True
        End If

        If UDWageItemUsed(4) Then
            txtDesc4.Enabled = False
            btnDesc4.Enabled = False
            btnEdit4.Enabled = True

        End If

        If UDWageItemUsed(5) Then
            txtDesc5.Enabled = False
            btnDesc5.Enabled = False
            btnEdit5.Enabled = True
        End If

    End Sub
#End Region
    '--------------------------------------------------------------------------------------------------

#Region "Cancel / Save Button"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' RejectChanges restores the loaded values. initilizeBinding then refetches anyway, and
        ' its text assignments enable the buttons again, which is why DisableTextBoxDesc follows.
        mdtReadDB.RejectChanges()
        initilizeBinding()
        DisableTextBoxDesc()
    End Sub

    Private Sub BntCompany_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntCompany.Click
        SaveToDatabase()
        Me.Close()
    End Sub

    Private Sub btnEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit1.Click

        ' Usage is checked again at click time. If the slot is no longer in use, the text box is
        ' unlocked without a prompt.
        If UDWageItemUsed(1) Then
            If msgEditRecord() Then
                txtDesc1.Enabled = True
                ' Turning off the edit button stops the warning from repeating while the slot is
                ' open. The next Save or Cancel re-locks it through DisableTextBoxDesc.
                btnEdit1.Enabled = False
                btnDesc1.Enabled = True
                txtDesc1.Focus()
            End If
        Else
            txtDesc1.Enabled = True   ' UnderWage not used  in the database
        End If


    End Sub

    Private Sub btnEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit2.Click

        If UDWageItemUsed(2) Then
            If msgEditRecord() Then
                txtDesc2.Enabled = True
                btnEdit2.Enabled = False
                btnDesc2.Enabled = True
                txtDesc2.Focus()
            End If
        Else
            txtDesc2.Enabled = True   ' UnderWage not used  in the database
        End If

    End Sub

    Private Sub btnEdit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit3.Click

        If UDWageItemUsed(3) Then
            If msgEditRecord() Then
                txtDesc3.Enabled = True
                btnEdit3.Enabled = False
                btnDesc3.Enabled = True
                txtDesc3.Focus()
            End If
        Else
            txtDesc3.Enabled = True   ' UnderWage not used in the database
        End If

    End Sub

    Private Sub btnEdit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit4.Click

        If UDWageItemUsed(4) Then
            If msgEditRecord() Then
                txtDesc4.Enabled = True
                btnEdit4.Enabled = False
                btnDesc4.Enabled = True
                txtDesc4.Focus()
            End If
        Else
            txtDesc4.Enabled = True   ' UnderWage not used in the database
        End If

    End Sub

    Private Sub btnEdit5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit5.Click

        If UDWageItemUsed(5) Then
            If msgEditRecord() Then
                txtDesc5.Enabled = True
                btnEdit5.Enabled = False
                btnDesc5.Enabled = True
                txtDesc5.Focus()
            End If
        Else
            txtDesc5.Enabled = True   ' UnderWage not used in the database
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' After writing, the locks are recomputed, so a slot that gained archive data since
        ' loading becomes locked.
        SaveToDatabase()
        DisableTextBoxDesc()
    End Sub
#End Region
    '-----------------------------------------------------------------------------------------

#Region "Write value on a textbox"

    Private Sub txtDesc1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc1.TextChanged
        ' Every keystroke goes straight into the row. Save and Cancel are enabled on any change,
        ' even one that restores the loaded text, unlike the Original comparison in columnchanged.
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc2.TextChanged
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc3.TextChanged
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc4.TextChanged
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc5.TextChanged
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub btnDesc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc1.Click
        ' Setting Text already raises txtDesc1_TextChanged, which writes the row. The next line
        ' then stores the same value a second time.
        txtDesc1.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
    End Sub

    Private Sub btnDesc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc2.Click
        ' Uses the same list selection as slot 1, so one pick can be copied into several slots.
        txtDesc2.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
    End Sub

    Private Sub btnDesc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc3.Click
        txtDesc3.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
    End Sub

    Private Sub btnDesc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc4.Click
        txtDesc4.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
    End Sub

    Private Sub btnDesc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc5.Click
        txtDesc5.Text = lstDesc.SelectedValue
        ' The copied text counts as an unsaved edit and is written only by Save, by the
        ' save-and-close button, or when the form closes.
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
    End Sub
#End Region

End Class
