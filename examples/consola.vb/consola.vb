Imports CAD.Base.conexiones
Imports GENERAL.SINGELTONE.PARAMETROS
Imports UTILITIES

''' <summary>
''' Example: an Access database file and a CSV file (Jet), MariaDB, the parameter files of CONTAC
''' and GECOVE, and UTILITIES, each printing its result. Arguments: [database] [user] [password]
''' of MariaDB on 127.0.0.1:3306 (miladex_test, miladex, miladex).
''' </summary>
Module consola
    Private errores As Integer

    Function Main(ByVal args As String()) As Integer
        Dim carpeta As String = IO.Directory.GetCurrentDirectory()
        paso("ClassDatosAcces", Function()
                                    ' An empty file is a new database for the Jet stand-in (SQLite).
                                    Dim fichero As String = IO.Path.Combine(carpeta, "ejemplo.mdb")
                                    IO.File.WriteAllBytes(fichero, New Byte() {})
                                    Dim acces As New ClassDatosAcces With {.mUbicacionBaseDatos = fichero}
                                    acces.iSqlEjecuta("CREATE TABLE CLIENTES (ID INTEGER, NOMBRE VARCHAR(50))")
                                    acces.iSqlEjecuta("INSERT INTO CLIENTES (ID, NOMBRE) VALUES (1, 'Ana')")
                                    Return texto(acces.iSqlConsulta("SELECT ID, NOMBRE FROM CLIENTES"))
                                End Function)
        paso("ClassDatosCSV", Function()
                                  IO.File.WriteAllText(IO.Path.Combine(carpeta, "clientes.csv"), "ID,NOMBRE" & vbCrLf & "1,Ana" & vbCrLf & "2,Luis" & vbCrLf)
                                  ' cargaDataset takes the folder up to the last "\" and the file after it.
                                  Return texto(New ClassDatosCSV().cargaDataset(carpeta & "\clientes.csv"))
                              End Function)
        paso("ClassDatosMySql", Function()
                                    Dim my As New ClassDatosMySql("127.0.0.1", If(args.Length > 1, args(1), "miladex"), If(args.Length > 2, args(2), "miladex"), If(args.Length > 0, args(0), "miladex_test"))
                                    my.iSqlEjecuta("DROP TABLE IF EXISTS EJEMPLO_CONSOLA")
                                    my.iSqlEjecuta("CREATE TABLE EJEMPLO_CONSOLA (ID INT AUTO_INCREMENT PRIMARY KEY, NOMBRE VARCHAR(50))")
                                    my.iSqlEjecuta("DROP PROCEDURE IF EXISTS EJEMPLO_CONSOLA_ALTA")
                                    my.iSqlEjecuta("CREATE PROCEDURE EJEMPLO_CONSOLA_ALTA(IN pNombre VARCHAR(50)) INSERT INTO EJEMPLO_CONSOLA (NOMBRE) VALUES (pNombre)")
                                    my.iSpEjecuta("EJEMPLO_CONSOLA_ALTA", New Dictionary(Of String, Object) From {{"@pNombre", "Ana"}})
                                    Return texto(my.iSqlConsulta("SELECT ID, NOMBRE FROM EJEMPLO_CONSOLA"))
                                End Function)
        paso("CONTAC.mesDescuadrado (PARAM.XML)", Function() New CONTAC().mesDescuadrado() & ", otra vez " & New CONTAC().mesDescuadrado())
        paso("GECOVE", Function()
                           GECOVE.instancia.bdd = "127.0.0.1"
                           GECOVE.instancia.centro = 1
                           GECOVE.instancia.usuario = "ana"
                           GECOVE.instancia.actualizaInfo()
                           Dim leido As New GECOVE
                           Return leido.bdd & " centro " & leido.centro & ", " & GECOVE.instancia.textoTitulo & ", " & GECOVE.instancia.fechaPorDefecto
                       End Function)
        paso("AGVISITAS, CONTAC_W, GESPROY, MILADEX, ClassSingeltoneCAD", Function()
                                                                            Dim antes As Boolean = MILADEX.existeInstancia
                                                                            MILADEX.instancia.baseDatos = "c:\MILADEX\miladex.mdb"
                                                                            GESPROY.instancia.USUARIO = "ana"
                                                                            AGVISITAS.instancia.contenedorDatos = New DataSet("visitas")
                                                                            CONTAC_W.instancia.esRelease = True
                                                                            CAD.Base.ClassSingeltoneCAD.instancia.servidor = "127.0.0.1"
                                                                            Return antes & " -> " & MILADEX.instancia.baseDatos & ", " & GESPROY.instancia.USUARIO & ", " & AGVISITAS.instancia.contenedorDatos.DataSetName & " (" & AGVISITAS.instancia.tipoCADenUso.ToString() & "), release " & CONTAC_W.instancia.esRelease & ", " & CAD.Base.ClassSingeltoneCAD.instancia.servidor
                                                                        End Function)
        paso("RSAResult", Function()
                              Dim r As New RSAResult(Text.Encoding.Unicode.GetBytes("milaDex"))
                              Return r.AsString & " " & r.AsBase64String
                          End Function)
        paso("HardDisk.SerialHD", Function() New HardDisk().SerialHD())
        paso("Validator.ValidateEmail", Function() New Validator().ValidateEmail("ana@farmacia.es") & ", sin arroba " & New Validator().ValidateEmail("anafarmacia.es"))
        Return errores
    End Function

    Private Sub paso(ByVal nombre As String, ByVal trabajo As Func(Of String))
        Try
            Console.WriteLine(nombre & ": " & trabajo())
        Catch ex As Exception
            Console.WriteLine(nombre & ": ERROR " & ex.Message)
            errores += 1
        End Try
    End Sub

    Private Function texto(ByVal ds As DataSet) As String
        Return String.Join("; ", ds.Tables(0).Rows.Cast(Of DataRow).Select(Function(f) String.Join(",", f.ItemArray)))
    End Function
End Module
