' Stand-in for the Jet OLE DB engine (System.Data.OleDb.OleDbDataAdapter): fills a DataSet from
' the select command through Mono.Data.Sqlite, opening and closing a closed connection itself.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(dataSet As DataSet, tableName As String) As Integer
            Dim conexion As OleDbConnection = SelectCommand.conexion
            Dim cerrada As Boolean = conexion.interna.State = ConnectionState.Closed
            If cerrada Then conexion.Open()
            Try
                Using da As New SqliteDataAdapter(New SqliteCommand(conexion.traduce(SelectCommand.sql), conexion.interna))
                    Return da.Fill(dataSet, tableName)
                End Using
            Finally
                If cerrada Then conexion.Close()
            End Try
        End Function
    End Class
End Namespace
