Imports CAD.Base.conexiones
Imports MySql.Data.MySqlClient

''' <summary>
''' Against the MariaDB that stubs/mariadb/arrancar.sh starts (127.0.0.1:3306, database, user and password below).
''' </summary>
Public Class ClassDatosMySqlTests
    Private Shared Function cad() As ClassDatosMySql
        Return New ClassDatosMySql("127.0.0.1", "miladex", "miladex", "miladex_test")
    End Function

    <Fact>
    Public Sub sqlYProcedimientosConParametros()
        Dim d = cad()
        d.iSqlEjecuta("CREATE OR REPLACE TABLE pacientes_t (id INT, nombre VARCHAR(50))")
        d.iSqlEjecuta("INSERT INTO pacientes_t VALUES (1, 'Ana')")
        d.iSqlEjecuta("CREATE OR REPLACE PROCEDURE altaPaciente(IN pId INT, IN pNombre VARCHAR(50)) INSERT INTO pacientes_t VALUES (pId, pNombre)")
        d.iSqlEjecuta("CREATE OR REPLACE PROCEDURE leePaciente(IN pId INT) SELECT nombre FROM pacientes_t WHERE id = pId")
        d.iSpEjecuta("altaPaciente", New Dictionary(Of String, Object) From {{"?pId", 2}, {"?pNombre", "Luis"}})
        Assert.Equal("Luis", d.iSpConsulta("leePaciente", New Dictionary(Of String, Object) From {{"?pId", 2}}).Tables(0).Rows(0)("nombre"))
        Assert.Equal(2L, d.iSqlConsulta("SELECT COUNT(*) AS n FROM pacientes_t").Tables(0).Rows(0)("n"))
    End Sub

    <Fact>
    Public Sub sentenciaErroneaLlegaAlLlamadorYCierraConexionLibera()
        Dim d = cad()
        Assert.Throws(Of MySqlException)(Sub() d.iSqlConsulta("SELECT * FROM no_existe"))
        ' A closed connection is let go: the next statement opens a new one.
        d.iCierraConexion()
        Assert.Equal(1, CInt(d.iSqlConsulta("SELECT 1 AS n").Tables(0).Rows(0)("n")))
    End Sub

    <Fact>
    Public Sub busquedaEnModoProcedimiento()
        Dim d = cad()
        d.iSqlEjecuta("CREATE OR REPLACE TABLE busqueda_t (id INT, nombre VARCHAR(50))")
        d.iSqlEjecuta("INSERT INTO busqueda_t VALUES (1, 'Ana'), (2, 'Juan'), (3, 'Luis')")
        d.iSqlEjecuta("CREATE OR REPLACE PROCEDURE buscaNombre(IN TEXTO VARCHAR(50)) SELECT id FROM busqueda_t WHERE nombre LIKE CONCAT('%', TEXTO, '%')")
        Using f As New ARQUITECTURA.busqueda
            f.iniciar(d, "buscaNombre", "id")
            f.Show()
            f.Controls.Find("cTextoBuscar", False)(0).Text = "an"
            CType(f.Controls.Find("cBuscar", False)(0), Button).PerformClick()
            Dim t As DataTable = CType(f.Controls.Find("cDatos", False)(0), DataGridView).DataSource
            Assert.Equal({1, 2}, t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("id"))))
        End Using
    End Sub
End Class
