Imports System.IO
Imports System.Reflection

''' <summary>
''' Test helper: opens milaDex's main window as a first start does: the database comes from the FTP
''' stand-in and the licence check asks the refusing stand-in (the test class holds servidorLicencias).
''' </summary>
Public Module Principal
    Public Function abrir() As milaDex.frmPrincipal
        Dim ajustesPrograma = Ajustes.aplicar(GetType(milaDex.frmPrincipal))
        Ajustes.aplicar(GetType(Dalravik.Comunicaciones.SendMailGmail))
        Dim raiz As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(raiz, "data"))
        File.Move(BaseDatos.nueva(), Path.Combine(raiz, "data", "miladex.mdb"))
        File.Delete("c:\MILADEX\miladex.mdb")
        Dim puerto As Integer = Servidores.puertoLibre()
        Using ftp As Process = Servidores.arrancar("ftp/servidor.py", puerto, raiz, puerto), d As New Dialogos()
            ajustesPrograma("servidorFTP") = "127.0.0.1:" & puerto
            Dim f As New milaDex.frmPrincipal
            f.Show()
            Application.DoEvents()
            ftp.Kill()
            Assert.Empty(d.textos)
            Return f
        End Using
    End Function

    ''' <summary>A member the designer declares Friend (controls, menu entries), by its name; o may be a Type for a Shared one.</summary>
    Public Function miembro(Of T)(o As Object, nombre As String) As T
        Dim tipo As Type = If(TypeOf o Is Type, CType(o, Type), o.GetType())
        Dim flags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static
        Dim p As PropertyInfo = tipo.GetProperty(nombre, flags)
        Return CType(If(p IsNot Nothing, p.GetValue(If(TypeOf o Is Type, Nothing, o)), tipo.GetField(nombre, flags).GetValue(o)), T)
    End Function
End Module
