Imports CAD.Base
Imports CAD.Base.conexiones

''' <summary>
''' No SQL Server here: the open fails (a closed loopback port; Mono's SqlClient already refuses the
''' "Asynchronous Processing" keyword), and the settings it took are read after it.
''' Both tests reset the shared ClassSingeltoneCAD.instancia, so they stay in this one class.
''' </summary>
Public Class ClassDatosTests
    <Fact>
    Public Sub sinSingletonConservaLoPuestoEnLasPropiedades()
        ClassSingeltoneCAD.instancia = Nothing
        Dim d As New ClassDatos With {.Servidor = "127.0.0.1,1", .Database = "VARIOS", .usuario = "u", .contrasenya = "c"}
        Assert.ThrowsAny(Of Exception)(Sub() d.iSqlConsulta("SELECT 1"))
        Assert.Equal({"127.0.0.1,1", "VARIOS", "u", "c"}, {d.Servidor, d.Database, d.usuario, d.contrasenya})
    End Sub

    <Fact>
    Public Sub conSingletonTomaSusValores()
        ClassSingeltoneCAD.instancia = New ClassSingeltoneCAD With {.servidor = "127.0.0.1,1", .bdd = "B", .usuario = "u", .contrasenya = "c"}
        Try
            Dim d As New ClassDatos With {.Servidor = "127.0.0.1,2", .Database = "VARIOS"}
            Assert.ThrowsAny(Of Exception)(Sub() d.iSqlConsulta("SELECT 1"))
            Assert.Equal({"127.0.0.1,1", "B", "u", "c"}, {d.Servidor, d.Database, d.usuario, d.contrasenya})
        Finally
            ClassSingeltoneCAD.instancia = Nothing
        End Try
    End Sub
End Class
