' Stand-in for JRO (Jet Replication Objects, a COM library that can't be had): JetEngine's
' CompactDatabase writes a compacted copy of the source file to the destination with SQLite's
' VACUUM INTO, and fails, as JRO does, when the destination exists.
Imports System.Data.OleDb

Namespace Global.JRO

    Public Class JetEngine
        Public Sub CompactDatabase(ByVal sourceConnection As String, ByVal destConnection As String)
            Dim cnn As New OleDbConnection(sourceConnection)
            Dim cmd As New OleDbCommand("VACUUM INTO ?", cnn)
            cmd.Parameters.AddWithValue("@Dest", OleDbConnection.DataSource(destConnection))
            cnn.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try
        End Sub
    End Class

End Namespace
