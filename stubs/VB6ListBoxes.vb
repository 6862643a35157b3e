' Stand-ins for the VB6 compatibility library's DriveListBox, DirListBox and FileListBox
' (Microsoft.VisualBasic.Compatibility, not to be had under Mono), with the members frmDelFile
' uses: lists of this machine's drives, of the folders in and above a path, and of the files in a
' path that fit a pattern.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As IO.DriveInfo In IO.DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
            Drive = IO.Directory.GetCurrentDirectory()
        End Sub

        ' The selected drive; set from any path, it selects the drive that holds the path.
        Public Property Drive() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Dim intFound As Integer = -1
                For i As Integer = 0 To Items.Count - 1
                    If value.StartsWith(Items(i).ToString, StringComparison.OrdinalIgnoreCase) AndAlso (intFound < 0 OrElse Items(i).ToString.Length > Items(intFound).ToString.Length) Then intFound = i
                Next
                SelectedIndex = intFound
            End Set
        End Property
    End Class

    Public Class DirListBox
        Inherits System.Windows.Forms.ListBox

        Private mstrPath As String

        ' Raised when Path changes.
        Public Event Change As EventHandler

        ' The folder shown: the list holds the folder above it, then its own folders; a double
        ' click opens one.
        Public Property Path() As String
            Get
                Return mstrPath
            End Get
            Set(ByVal value As String)
                Dim strFolders() As String = IO.Directory.GetDirectories(value)
                ' A folder is named from the path given, joined with "\" as the program joins its
                ' own paths and as Windows names it (Mono would join it with "/").
                For i As Integer = 0 To strFolders.Length - 1
                    strFolders(i) = value.TrimEnd("\"c, "/"c) & "\" & IO.Path.GetFileName(strFolders(i))
                Next
                mstrPath = value
                Items.Clear()
                Dim dirParent As IO.DirectoryInfo = IO.Directory.GetParent(value)
                If dirParent IsNot Nothing Then Items.Add(dirParent.FullName)
                Array.Sort(strFolders)
                Items.AddRange(strFolders)
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If SelectedItem IsNot Nothing Then Path = SelectedItem.ToString
        End Sub
    End Class

    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Private mstrPath As String
        Private mstrPattern As String = "*.*"

        Public Property Path() As String
            Get
                Return mstrPath
            End Get
            Set(ByVal value As String)
                mstrPath = value
                ListFiles()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return mstrPattern
            End Get
            Set(ByVal value As String)
                mstrPattern = value
                ListFiles()
            End Set
        End Property

        ' The name of the selected file, without its folder.
        Public ReadOnly Property FileName() As String
            Get
                If SelectedItem Is Nothing Then Return ""
                Return SelectedItem.ToString
            End Get
        End Property

        Private Sub ListFiles()
            Items.Clear()
            If mstrPath Is Nothing OrElse Not IO.Directory.Exists(mstrPath) Then Exit Sub
            Dim strFiles() As String = IO.Directory.GetFiles(mstrPath, mstrPattern)
            For i As Integer = 0 To strFiles.Length - 1
                strFiles(i) = IO.Path.GetFileName(strFiles(i))
            Next
            Array.Sort(strFiles)
            Items.AddRange(strFiles)
        End Sub
    End Class

End Namespace
