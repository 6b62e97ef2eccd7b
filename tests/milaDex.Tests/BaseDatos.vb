Imports System.IO

''' <summary>
''' Test helper: makes an empty milaDex database from the schema with `sqlite3 FILE &lt; miladex.sql`
''' and points the program's parameters at it, as frmPrincipal does.
''' </summary>
Public Module BaseDatos
    Public Function nueva() As String
        Dim fichero As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".db")
        Dim info As New ProcessStartInfo("sqlite3", """" & fichero & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using p As Process = Process.Start(info)
            p.StandardInput.Write(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "miladex.sql")))
            p.StandardInput.Close()
            p.WaitForExit()
        End Using
        GENERAL.SINGELTONE.PARAMETROS.MILADEX.instancia.baseDatos = fichero
        Return fichero
    End Function
End Module
