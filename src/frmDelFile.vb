Imports VB = Microsoft.VisualBasic
Imports System.IO

Public Class frmDelFile
    Private dbh As New DBHelper
    Private mblnRename As Boolean
    Public Property blnRename()
        Get
            ' Return the value controlled by the property
            Return (mblnRename)
        End Get
        Set(ByVal value)
            ' Process the passed value as required          
            mblnRename = value
        End Set
    End Property

    Private Sub frmDelFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set drivelist to current app directory.
        Me.drvList.Drive = VB.Mid(dbh.AppPath, 1, 3)
        ' Set the directory list to db sub-directory.
        Me.dirList.Path = dbh.AppPath() & "\UserDataBase"

        ' Set the file list to db sub-directory.
        ' Note: some applications compact to mde file type.
       With Me.filList
           ' This replaces the designer's "*.mde" pattern with the configured database extension.
           .Pattern = "*." & dbh.DBExtension
           .Path = dbh.AppPath() & "\UserDataBase"
        End With
        Me.btnDelFile.Enabled = False

        If mblnRename = True Then
            Me.btnDelFile.Visible = False
            Me.btnRename.Visible = True
            Me.txtRename.Visible = True
            Me.lblRename.Visible = True
            ' In rename mode the old name comes only from the file list.
            Me.txtfile.ReadOnly = True
            Me.txtRename.Text = ""
            Me.lblTitle.Text = "Select file to rename"
        Else
            Me.btnDelFile.Visible = True
            Me.btnRename.Visible = False
            Me.txtRename.Visible = False
            Me.lblRename.Visible = False
            Me.txtfile.ReadOnly = False
            Me.lblTitle.Text = "Select file to delete"
        End If

    End Sub

    Private Sub drvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drvList.SelectedValueChanged
        ' Error checking to make sure the drive is available.
        Try
            Me.dirList.Path = Me.drvList.Drive
            Me.filList.Path = Me.dirList.Path()
        Catch
            ' If the drive cannot be read, the drive list goes back to the drive of the current
            ' directory.
            Me.drvList.Drive = Me.dirList.Path
        End Try
    End Sub

    Private Sub dirList_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dirList.Change
        ' Changing folders clears the selection, so Delete stays disabled until a file is picked
        ' again.
        Me.btnDelFile.Enabled = False
        Me.filList.Path = Me.dirList.Path
        Me.txtfile.Text = ""

    End Sub

    Private Sub filList_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filList.SelectedValueChanged
        ' A selection cleared by a folder change leaves the name empty in both modes.
        If mblnRename = True And Me.filList.FileName <> "" Then
            ' Strips the dot and extension so only the base name shows; for example, "payroll.mde"
            ' with extension "mde" gives 11 - 3 - 1 = 7 characters, "payroll". The rename click
            ' adds the extension back.
            Me.txtfile.Text = Mid(Me.filList.FileName, 1, Len(Me.filList.FileName) - Len(dbh.DBExtension) - 1)
        Else
            Me.txtfile.Text = Me.filList.FileName
        End If

        Me.btnDelFile.Enabled = True

    End Sub

    Private Sub btnDelFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelFile.Click
        ' Verify user understands they are deleting a file that cannot be recovered.
        ' Note: This is an important step; once deleted the file is lost and cannot be recovered.

        Try
            Dim strFN As String
            ' Create the full file name and deletes it when user clicks "yes".
            strFN = Me.filList.Path & "\" & Me.txtfile.Text
            ' The in-use check runs only when the splash form is hidden; the full path is compared
            ' with strPath, the file currently open.
            If Module1.frmSplash.Visible = False Then
                If strFN = strPath Then
                    MsgBox("This file is currently in use. It cannot be deleted.")
                    Exit Sub
                End If
            End If
            ' A missing file does nothing. File.Exists and File.Delete take the name as it is, so a
            ' typed pattern such as *.mde names no file (Dir and Kill would match every file).
            If File.Exists(strFN) Then
                Dim intmsg As Integer
                intmsg = MsgBox("Are you sure you want to delete this file? If deleted it cannot be recovered! ", _
                    MsgBoxStyle.YesNoCancel)
                ' Only Yes deletes; No and Cancel both leave the file in place.
                If intmsg = vbYes Then
                    ' Delete the file.
                    File.Delete(strFN)
                    MsgBox("File " & Me.txtfile.Text & " was deleted.")
                    Me.Close()
                End If
            End If
        Catch
            Dim strMsg As String
            strMsg = "Unable to delete payroll file" & vbCrLf & Err.Description
            MsgBox(strMsg)
        End Try
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        ' Renames the file to a file name indicated by the user.
        Try
            Dim strFN, strRename As String
            strFN = Me.filList.Path & "\" & Me.txtfile.Text & "." & dbh.DBExtension
            strRename = Me.filList.Path & "\" & Me.txtRename.Text & "." & dbh.DBExtension
            If VB.FileSystem.Dir(strFN) <> "" Then
                VB.FileSystem.Rename(strFN, strRename)
                MsgBox("File rename was successful.")
                ' When the current file is renamed, the current file follows it.
                If strFN = strPath Then strPath = strRename
                Close()
            End If
        Catch
            Dim strMsg As String
            strMsg = "Unable to rename payroll file" & vbCrLf & Err.Description
            MsgBox(strMsg)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
