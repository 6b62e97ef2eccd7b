' Stand-in for the Jet OLE DB engine (System.Data.OleDb.OleDbCommand): runs the statement, turned
' into SQLite SQL by the connection, through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbCommand
        Friend ReadOnly sql As String
        Friend ReadOnly conexion As OleDbConnection

        Public Sub New(sql As String, connection As OleDbConnection)
            Me.sql = sql
            conexion = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As New SqliteCommand(conexion.traduce(sql), conexion.interna)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
