' Stand-in for the Jet OLE DB engine (System.Data.OleDb, Provider=Microsoft.Jet.OLEDB.4.0), which
' exists only on Windows: the work goes to SQLite through Mono.Data.Sqlite. The Data Source is the
' database file, or with "Extended Properties=text" the folder of the CSV file named in the FROM
' clause, loaded into an in-memory table (first row as column names). The password is ignored.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend ReadOnly interna As SqliteConnection
        Private ReadOnly origen As String
        Private ReadOnly texto As Boolean

        Public Sub New(connectionString As String)
            Dim partes As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            origen = CStr(partes("Data Source"))
            texto = partes.ContainsKey("Extended Properties") AndAlso CStr(partes("Extended Properties")).ToLower().StartsWith("text")
            Dim destino As New SqliteConnectionStringBuilder With {.DataSource = If(texto, ":memory:", origen), .FailIfMissing = Not texto}
            interna = New SqliteConnection(destino.ConnectionString)
        End Sub

        Public Sub Open()
            interna.Open()
        End Sub

        Public Sub Close()
            interna.Close()
        End Sub

        Public Sub Dispose()
            interna.Dispose()
        End Sub

        ''' <summary>
        ''' Turns the Jet SQL into SQLite SQL: #yyyy/MM/dd# dates become 'yyyy-MM-dd', DELETE * FROM
        ''' becomes DELETE FROM. Text inside quotes is left alone (LIKE takes % and _, as Jet through
        ''' OLE DB does). For a text source the CSV file is loaded first.
        ''' </summary>
        Friend Function traduce(sql As String) As String
            If texto Then
                Dim tabla As Group = Regex.Match(sql, "\bFROM\s+(\[[^\]]+\]|[^\s;]+)", RegexOptions.IgnoreCase).Groups(1)
                Dim fichero As String = tabla.Value.Trim("["c, "]"c)
                cargaCsv(Path.Combine(origen, fichero), fichero)
                sql = sql.Substring(0, tabla.Index) & "[" & fichero & "]" & sql.Substring(tabla.Index + tabla.Length)
            End If
            Dim partes() As String = Regex.Split(sql, "('(?:[^']|'')*')")
            For i As Integer = 0 To partes.Length - 1
                If Not partes(i).StartsWith("'") Then
                    partes(i) = Regex.Replace(partes(i), "#(\d{4})/(\d{2})/(\d{2})#", "'$1-$2-$3'")
                    partes(i) = Regex.Replace(partes(i), "\bdelete\s+\*\s+from\b", "DELETE FROM", RegexOptions.IgnoreCase)
                End If
            Next
            Return String.Concat(partes)
        End Function

        ''' <summary>
        ''' Loads a comma-separated file into table [nombre]. A column whose values are all whole
        ''' numbers is INTEGER, all numbers REAL, otherwise TEXT; empty fields are NULL.
        ''' </summary>
        Private Sub cargaCsv(fichero As String, nombre As String)
            Dim filas As List(Of String()) = File.ReadAllLines(fichero).Where(Function(l) l <> "").Select(AddressOf campos).ToList()
            Dim cabecera() As String = filas(0)
            filas.RemoveAt(0)
            Dim columnas As New List(Of String)
            For c As Integer = 0 To cabecera.Length - 1
                Dim n As Integer = c
                Dim valores = filas.Select(Function(f) If(n < f.Length, f(n), "")).Where(Function(v) v <> "").ToList()
                Dim tipo As String = "TEXT"
                If valores.Count > 0 AndAlso valores.All(Function(v) Long.TryParse(v, Nothing)) Then
                    tipo = "INTEGER"
                ElseIf valores.Count > 0 AndAlso valores.All(Function(v) Double.TryParse(v, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing)) Then
                    tipo = "REAL"
                End If
                columnas.Add("[" & If(cabecera(c) = "", "F" & (c + 1), cabecera(c)) & "] " & tipo)
            Next
            Using cmd As New SqliteCommand("DROP TABLE IF EXISTS [" & nombre & "]; CREATE TABLE [" & nombre & "] (" & String.Join(",", columnas) & ")", interna)
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO [" & nombre & "] VALUES (" & String.Join(",", Enumerable.Range(0, cabecera.Length).Select(Function(c) "@p" & c)) & ")"
                For Each f As String() In filas
                    cmd.Parameters.Clear()
                    For c As Integer = 0 To cabecera.Length - 1
                        cmd.Parameters.AddWithValue("@p" & c, If(c < f.Length AndAlso f(c) <> "", CObj(f(c)), DBNull.Value))
                    Next
                    cmd.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Private Shared Function campos(linea As String) As String()
            Return Regex.Matches(linea, "(?:^|,)(""(?:[^""]|"""")*""|[^,]*)").Cast(Of Match)().Select(Function(m) If(m.Groups(1).Value.StartsWith(""""), m.Groups(1).Value.Substring(1, m.Groups(1).Value.Length - 2).Replace("""""", """"), m.Groups(1).Value)).ToArray()
        End Function
    End Class
End Namespace
