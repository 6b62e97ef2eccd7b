Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Server

Namespace conexiones
''' <summary>
''' Keeps one SqlConnection and at most one SqlTransaction per instance. Every command runs on that
''' connection, and joins the transaction while one is open.
''' </summary>
Public Class ClassDatos
    Implements CAD.Base.interficies.iBaseAccesoDatos

#Region "Variables"

    ''' <summary>
    ''' When True, Ejecuta, Consulta and ConsultaEscalar close the connection after each command.
    ''' This applies only while no transaction is open (see autoDesconexion).
    ''' </summary>
    Private blnAutodesconexion As Boolean = True

    Private mTrns As SqlTransaction

    Private mCnn As SqlConnection

    ''' <summary>
    ''' Return value of the last stored procedure run. It is set to 0 before each command and stays
    ''' 0 for text commands.
    ''' </summary>
    Private intReturnValue As Integer = Nothing

    ''' <summary>
    ''' Return parameter of a stored procedure run through ConsultaReader. Its value arrives only once
    ''' the reader is closed, so valorRetornado reads it then.
    ''' </summary>
    Private prmRetornoReader As SqlParameter

#Region "variables de conexion"
    Private bolAutentificacionSQL As Boolean = False

    Private strServer As String = "sqlserver.example"

    Private strDatabase As String = "APPDB"

    Private strUsuario As String = "APPDB"

    Private strPassword As String = "<PASSWORD>"
#End Region

    Private Const mReturnValue As String = "@Return_Value"

    ''' <summary>
    ''' 0 keeps the SqlCommand default timeout. Any other value, in seconds, is applied to each
    ''' command built by this class.
    ''' </summary>
    Private intComandTimeOut As Integer = Nothing

#End Region

#Region "propiedades publicas"
    Public Property tiempoEspera() As Integer
        Get
            tiempoEspera = intComandTimeOut
        End Get
        Set(ByVal value As Integer)
            intComandTimeOut = value
        End Set
    End Property

    Public Property autentificacionSql As Boolean
        Get
            autentificacionSql = bolAutentificacionSQL
        End Get
        Set(value As Boolean)
            bolAutentificacionSQL = value
        End Set
    End Property

    Public Property Servidor As String
        Get
            Servidor = strServer
        End Get
        Set(ByVal Value As String)
            strServer = Value
        End Set
    End Property

    Public Property Database As String
        Get
            Database = strDatabase
        End Get
        Set(ByVal Value As String)
            strDatabase = Value
        End Set
    End Property

    Public Property usuario() As String
        Get
            usuario = strUsuario
        End Get
        Set(ByVal Value As String)
            strUsuario = Value
        End Set
    End Property

    Public Property contrasenya() As String
        Get
            contrasenya = strPassword
        End Get
        Set(ByVal Value As String)
            strPassword = Value
        End Set
    End Property

    ''' <summary>
    ''' Reading this opens the connection if needed. An assigned connection is used as it is,
    ''' because AbreConexion neither opens nor replaces a connection that is not Nothing.
    ''' </summary>
    Public Property conexion As SqlConnection
        Get
            Call AbreConexion()
            conexion = mCnn
        End Get
        Set(ByVal Value As SqlConnection)
            mCnn = Value
        End Set
    End Property

    ''' <summary>
    ''' Always reads False while a transaction is open, so no command closes the connection in the
    ''' middle of it. The stored flag applies again once the transaction ends.
    ''' </summary>
    Public Property autoDesconexion As Boolean
        Get
            autoDesconexion = False

            If mTrns Is Nothing Then
                autoDesconexion = blnAutodesconexion
            End If
        End Get
        Set(ByVal Value As Boolean)
            blnAutodesconexion = Value
        End Set
    End Property

    Public ReadOnly Property valorRetornado As Integer
        Get
            If prmRetornoReader IsNot Nothing Then intReturnValue = prmRetornoReader.Value
            valorRetornado = intReturnValue
        End Get
    End Property

    Public ReadOnly Property TransaccionEnCurso As Boolean
        Get
            Return mTrns IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property constanteReturnValue() As String
        Get
            constanteReturnValue = mReturnValue
        End Get
    End Property
#End Region

#Region "metodos publicos"

    ''' <summary>
    ''' Iniciarem una transacció
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub IniciaTransaccion(Optional ByVal CancelaAutodesconexion As Boolean = True)
        Try
            ' Passing True turns auto-close off. It stays off after commit or rollback until it is
            ' set again, so the connection remains open between later commands.
            blnAutodesconexion = Not CancelaAutodesconexion
            Call AbreConexion()

            ' A second call while a transaction is open keeps the first one; transactions do not
            ' nest.
            If mTrns Is Nothing Then
                mTrns = mCnn.BeginTransaction()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Finalitzem la transacció
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FinalizaTransaccion()
        Try
            ' If the connection had been closed, CierraConexion already dropped the transaction,
            ' so mTrns is Nothing and nothing is committed.
            Call AbreConexion()

            If mTrns IsNot Nothing Then
                mTrns.Commit()
                ' The connection stays open after the commit.
                mTrns = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Cancel·lem la transacció
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CancelaTransaccion()
        Try
            ' Also called from the Catch blocks below after any failed command, so the whole
            ' transaction is rolled back, not just the failing statement. With no transaction open
            ' it only makes sure a connection is open.
            Call AbreConexion()

            If mTrns IsNot Nothing Then
                mTrns.Rollback()
                mTrns.Dispose()
                mTrns = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Farem SQL al servidor obtenint un DataSet
    ''' </summary>
    ''' <param name="strCadenaSql">És una cadena de caràcters que indica què volem fer.</param>
    ''' <returns>Retorna un conjunt de dades obtingudes en la consulta.</returns>
    ''' <remarks></remarks>
    Public Function sqlConsulta(ByVal strCadenaSql As String) As DataSet
        Dim cmnd As New SqlCommand()
        Dim Dset As DataSet = Nothing

        Try
            cmnd.CommandType = CommandType.Text
            cmnd.CommandText = strCadenaSql

            ' 0 means keep the default timeout; the same rule applies in every method below.
            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            Dset = Consulta(cmnd)
        Catch ex As Exception
            Throw ex
        End Try

        Return Dset
    End Function

    ''' <summary>
    ''' Farem SQL al servidor obtenint un SqlDataReader
    ''' </summary>
    ''' <param name="strCadenaSql">Cadena amb la instrucció SQL per al servidor</param>
    ''' <returns>lector de dades del servidor </returns>
    ''' <remarks></remarks>
    Public Function sqlConsultaReader(ByVal strCadenaSql As String) As SqlDataReader
        Dim cmnd As New SqlCommand()
        Dim dReader As SqlDataReader = Nothing

        Try
            cmnd.CommandType = CommandType.Text
            cmnd.CommandText = strCadenaSql

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            dReader = ConsultaReader(cmnd)
        Catch ex As Exception
            Throw ex
        End Try

        sqlConsultaReader = dReader
    End Function

    ''' <summary>
    ''' Farem SQL al servidor obtenint un objecte.
    ''' </summary>
    ''' <param name="strCadenaSql">Cadena de caràcters SQL a executar</param>
    ''' <returns>Retorna el valor obtingut.</returns>
    ''' <remarks></remarks>
    Public Function sqlConsultaObject(ByVal strCadenaSql As String) As Object
        Dim cmnd As New SqlCommand()

        Try
            cmnd.CommandType = CommandType.Text
            cmnd.CommandText = strCadenaSql

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            sqlConsultaObject = ConsultaEscalar(cmnd)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Farem SQL al servidor.
    ''' </summary>
    ''' <param name="strCadenaSql">Cadena de caràcters SQL a executar</param>
    ''' <remarks></remarks>
    Public Sub SqlEjecuta(ByVal strCadenaSql As String)
        Dim cmnd As New SqlCommand()

        Try
            cmnd.CommandType = CommandType.Text
            cmnd.CommandText = strCadenaSql

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut

            End If

            Ejecuta(cmnd)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Executa l'Stored en el servidor. Rep l'entrada i la sortida de paràmetres en forma de diccionari.
    ''' </summary>
    ''' <param name="strProcedimiento">Nombre del Stored que queremos ejecutar.</param>
    ''' <param name="colParametros">Diccionari de Key=Nom del paràmetre (en aquest context, amb una @ al davant del nom del paràmetre),
    ''' Value=Valor que ens interessi donar-li al Stored (si és de sortida, ha de ser inicialitzat a Nothing).</param>
    ''' <remarks></remarks>
    Public Sub SpEjecuta(ByVal strProcedimiento As String, Optional ByVal colParametros As Dictionary(Of String, Object) _
                         = Nothing)
        Dim cmnd As New SqlCommand()

        Try
            cmnd.CommandType = CommandType.StoredProcedure
            cmnd.CommandText = strProcedimiento

            If (intComandTimeOut <> 0) Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            ' Adds the dictionary entries plus the @Return_Value parameter that is read back after
            ' execution.
            cargaParametros(cmnd, colParametros)

            Call Ejecuta(cmnd)
            devuelveParametros(cmnd, colParametros)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub SpEjecucionAsyncrona(ByVal strProcedimiento As String, Optional ByVal colParametros As Dictionary(Of String, Object) _
                         = Nothing)
        Dim cmnd As New SqlCommand()

        Try
            AbreConexion()

            intReturnValue = Nothing
            prmRetornoReader = Nothing

            cmnd.CommandType = CommandType.StoredProcedure
            cmnd.CommandText = strProcedimiento

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            cargaParametros(cmnd, colParametros)

            cmnd.Connection = mCnn

            If TransaccionEnCurso Then cmnd.Transaction = mTrns

            ' BeginExecuteNonQuery needs the "Asynchronous Processing=true" that AbreConexion puts
            ' in the connection string.
            Dim res As IAsyncResult = cmnd.BeginExecuteNonQuery()

            ' Blocks the calling thread, polling every 100 ms, until the command finishes. The
            ' return parameter is not read here, so valorRetornado stays 0. The connection is left
            ' open whatever autoDesconexion says.
            While Not res.IsCompleted
                System.Threading.Thread.Sleep(100)
            End While

            ' Ends the call: a failure on the server is thrown here.
            cmnd.EndExecuteNonQuery(res)
            devuelveParametros(cmnd, colParametros)
        Catch ex As Exception
            CancelaTransaccion()
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Executa l'Stored en el servidor obtenint un SqlDataReader. Rep l'entrada i la sortida de paràmetres en forma de diccionari.
    ''' </summary>
    ''' <param name="strProcedimiento">Nombre del Stored que queremos ejecutar.</param>
    ''' <param name="colParametros">Diccionari de Key=Nom del paràmetre (en aquest context, amb una @ al davant del nom del paràmetre),
    ''' Value=Valor que ens interessi donar-li al Stored (si és de sortida, ha de ser inicialitzat a Nothing).</param>
    ''' <returns>Retornem un SqlDataReader amb les dades del Stored.</returns>
    ''' <remarks></remarks>
    Public Function SpConsultaReader(ByVal strProcedimiento As String, Optional ByVal colParametros As Dictionary(Of String, Object) _
                                    = Nothing) As SqlDataReader
        Dim cmnd As New SqlCommand()
        Dim dReader As SqlDataReader = Nothing

        Try
            cmnd.CommandType = CommandType.StoredProcedure
            cmnd.CommandText = strProcedimiento

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            cargaParametros(cmnd, colParametros)

            ' The reader needs the connection open after this method returns. This writes the
            ' stored flag, so auto-close stays off for later calls too. The caller closes the
            ' reader and then calls CierraConexion.
            autoDesconexion = False

            dReader = ConsultaReader(cmnd)
        Catch ex As Exception
            Throw ex
        End Try

        SpConsultaReader = dReader
    End Function

    ''' <summary>
    ''' Executa l'Stored en el servidor obtenint un objecte. Rep l'entrada i la sortida de paràmetres en forma de diccionari.
    ''' </summary>
    ''' <param name="strProcedimiento">Nombre del Stored que queremos ejecutar.</param>
    ''' <param name="colParametros">Diccionari de Key=Nom del paràmetre (en aquest context, amb una @ al davant del nom del paràmetre),
    ''' Value=Valor que ens interessi donar-li al Stored (si és de sortida, ha de ser inicialitzat a Nothing).</param>
    ''' <returns>Retornem un Object amb el que el Stored ens ha passat.</returns>
    ''' <remarks></remarks>
    Public Function SpConsultaObject(ByVal strProcedimiento As String, Optional ByVal colParametros As _
                                     Dictionary(Of String, Object) = Nothing) As Object
        Dim cmnd As New SqlCommand()

        Try
            cmnd.CommandType = CommandType.StoredProcedure
            cmnd.CommandText = strProcedimiento

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            cargaParametros(cmnd, colParametros)

            SpConsultaObject = ConsultaEscalar(cmnd)
            devuelveParametros(cmnd, colParametros)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Executa l'Stored en el servidor obtenint un DataSet. Rep l'entrada i la sortida de paràmetres en forma de diccionari.
    ''' </summary>
    ''' <param name="strProcedimiento">Nombre del Stored que queremos ejecutar.</param>
    ''' <param name="colParametros">Diccionari de Key=Nom del paràmetre (en aquest context, amb una @ al davant del nom del paràmetre),
    ''' Value=Valor que ens interessi donar-li al Stored (si és de sortida, ha de ser inicialitzat a Nothing).</param>
    ''' <returns>Retornem un DataSet amb el que el Stored ens ha passat.</returns>
    ''' <remarks></remarks>
    Public Function SpConsulta(ByVal strProcedimiento As String, Optional ByVal colParametros As Dictionary(Of String, _
                            Object) = Nothing) As DataSet
        Dim cmnd As New SqlCommand()
        Dim Dset As DataSet = Nothing

        Try
            cmnd.CommandType = CommandType.StoredProcedure
            cmnd.CommandText = strProcedimiento

            If intComandTimeOut <> 0 Then
                cmnd.CommandTimeout = intComandTimeOut
            End If

            cargaParametros(cmnd, colParametros)

            Dset = Consulta(cmnd)
            devuelveParametros(cmnd, colParametros)
        Catch ex As Exception
            Throw ex
        End Try

        SpConsulta = Dset
    End Function

    ''' <summary>
    ''' Paràmetres del procediment
    ''' </summary>
    ''' <param name="cmnd">Comanda SQL</param>
    ''' <param name="colParametros">Diccionari de paràmetres del procediment - Key = Nom del paràmetre, Value = Valor que hem de donar-li al procediment (les variables de sortida, nul·lables, les hem de passar a Nothing)</param>
    ''' <remarks></remarks>
    Private Sub cargaParametros(ByRef cmnd As SqlCommand, ByVal colParametros As Dictionary(Of String, Object) _
                                    )
        ' A Nothing dictionary still gets the return parameter added below.
        If colParametros IsNot Nothing Then
            For Each kyVlPar In colParametros
                Dim prm As New SqlParameter()

                prm.ParameterName = kyVlPar.Key
                ' A Nothing value marks an output parameter (see the methods' docs); a SQL NULL
                ' input needs DBNull.Value.
                prm.Value = kyVlPar.Value

                ' Depenent del paràmetre passat, li direm què és
                If TypeOf kyVlPar.Value Is Date Then
                    ' Date values are sent as DbType.Date, which carries no time of day.
                    prm.DbType = DbType.Date
                End If

                ' Every other entry is input only. Keys are used exactly as given, so they must
                ' carry the "@" prefix (see iCaracterParametro).
                If kyVlPar.Value Is Nothing Then
                    prm.Direction = ParameterDirection.Output
                    ' An output parameter of unknown type needs a size; -1 sets no limit.
                    prm.Size = -1
                Else
                    prm.Direction = ParameterDirection.Input
                End If
                cmnd.Parameters.Add(prm)
            Next
        End If

        ' Always added last, under the name mReturnValue. Ejecuta, Consulta, ConsultaReader and
        ' ConsultaEscalar read it back by that name for stored procedures.
        Dim prmRetorno As New SqlParameter
        With prmRetorno
            .ParameterName = mReturnValue
            .Direction = ParameterDirection.ReturnValue
            .DbType = DbType.Int32
            cmnd.Parameters.Add(prmRetorno)
        End With
    End Sub

    ''' <summary>
    ''' Puts the values of the output parameters back into the dictionary, under their keys.
    ''' </summary>
    Private Sub devuelveParametros(ByVal cmnd As SqlCommand, ByVal colParametros As Dictionary(Of String, Object))
        For Each prm As SqlParameter In cmnd.Parameters
            If prm.Direction = ParameterDirection.Output Then colParametros(prm.ParameterName) = prm.Value
        Next
    End Sub

    ''' <summary>
    ''' Executa la sentència de SQL
    ''' </summary>
    ''' <param name="cmnd"></param>
    ''' <remarks></remarks>
    Public Sub Ejecuta(ByVal cmnd As SqlCommand)
        Try
            Call AbreConexion()

            intReturnValue = Nothing
            prmRetornoReader = Nothing

            cmnd.Connection = mCnn

            If TransaccionEnCurso Then cmnd.Transaction = mTrns

            cmnd.ExecuteNonQuery()

            ' Only stored procedures carry the return parameter; looking it up by name on a text
            ' command would throw.
            If cmnd.CommandType = CommandType.StoredProcedure Then
                intReturnValue = cmnd.Parameters(mReturnValue).Value
            End If
        Catch ex As Exception
            ' Order matters: CancelaTransaccion clears mTrns before Finally runs. autoDesconexion
            ' then reports the stored flag and may close the connection.
            CancelaTransaccion()
            Throw ex
        Finally
            If autoDesconexion Then
                CierraConexion()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Executa una sentència de SQL
    ''' </summary>
    ''' <param name="Cmnd">Sentència</param>
    ''' <returns>Retorna el resultat de la sentència</returns>
    ''' <remarks></remarks>
    Public Function Consulta(ByVal Cmnd As SqlCommand) As DataSet
        Dim Dset As New DataSet

        Try
            Call AbreConexion()

            intReturnValue = Nothing
            prmRetornoReader = Nothing

            Cmnd.Connection = mCnn

            If TransaccionEnCurso Then Cmnd.Transaction = mTrns

            Dim Dadap As New SqlDataAdapter(Cmnd)

            ' Fill adds one table per result set (Table, Table1, ...). Its reader is already
            ' closed by the time the return value is read below.
            Dadap.Fill(Dset)

            If Cmnd.CommandType = CommandType.StoredProcedure Then
                intReturnValue = Cmnd.Parameters(mReturnValue).Value
            End If
        Catch ex As Exception
            CancelaTransaccion()
            Throw ex
        Finally
            If autoDesconexion Then
                CierraConexion()
            End If
        End Try

        Consulta = Dset
    End Function

    ''' <summary>
    ''' Executa una sentència de SQL obtenint un SqlDataReader
    ''' </summary>
    ''' <param name="Cmnd">Sentència</param>
    ''' <returns>lector de dades del servidor</returns>
    ''' <remarks></remarks>
    Public Function ConsultaReader(ByVal Cmnd As SqlCommand) As SqlDataReader
        Dim dReader As SqlDataReader

        Try
            Call AbreConexion()

            intReturnValue = Nothing
            prmRetornoReader = Nothing

            Cmnd.Connection = mCnn

            If TransaccionEnCurso Then Cmnd.Transaction = mTrns

            ' There is no Finally here, because the connection must stay open while the reader is
            ' in use. Without MultipleActiveResultSets, no other command can run on this
            ' connection until the reader is closed.
            dReader = Cmnd.ExecuteReader()

            If Cmnd.CommandType = CommandType.StoredProcedure Then
                prmRetornoReader = Cmnd.Parameters(mReturnValue)
            End If
        Catch ex As Exception
            CancelaTransaccion()
            Throw ex
        End Try

        ConsultaReader = dReader
    End Function

    ''' <summary>
    ''' Executa una sentència de SQL obtenint un objecte
    ''' </summary>
    ''' <param name="Cmnd">Sentència</param>
    ''' <returns>Retorna el valor obtingut</returns>
    ''' <remarks></remarks>
    Public Function ConsultaEscalar(ByVal Cmnd As SqlCommand) As Object
        Dim objResultado As Object

        Try
            Call AbreConexion()

            intReturnValue = Nothing
            prmRetornoReader = Nothing

            Cmnd.Connection = mCnn

            If TransaccionEnCurso Then Cmnd.Transaction = mTrns

            ' ExecuteScalar returns the first column of the first row. It returns Nothing when
            ' there are no rows and DBNull.Value for a SQL NULL.
            objResultado = Cmnd.ExecuteScalar()

            If Cmnd.CommandType = CommandType.StoredProcedure Then
                intReturnValue = Cmnd.Parameters(mReturnValue).Value
            End If
        Catch ex As Exception
            CancelaTransaccion()
            Throw ex
        Finally
            If autoDesconexion Then
                CierraConexion()
            End If
        End Try

        ConsultaEscalar = objResultado
    End Function

    ''' <summary>
    ''' Obre la connexió
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AbreConexion()
        Try
            obtieneDatosConexionSingletone()

            ' Only a Nothing connection is created and opened; an existing one is reused without
            ' checking its state.
            If mCnn Is Nothing Then
                mCnn = New SqlConnection

                ' Inside SQL Server CLR code the caller's own context connection is used, and the
                ' server and login settings are ignored.
                If SqlContext.IsAvailable Then
                    mCnn.ConnectionString = "context connection=true"
                Else
                    ' Integrated security is the default; autentificacionSql switches to user id
                    ' and password.
                    If Not bolAutentificacionSQL Then
                        mCnn.ConnectionString = "Server=" & strServer & ";Database=" & strDatabase & ";integrated security=yes " & _
                        ";Asynchronous Processing=true"
                    Else
                        mCnn.ConnectionString = "Server=" & strServer & ";Database=" & strDatabase & ";user id=" & strUsuario & _
                            ";password=" & strPassword & ";Asynchronous Processing=true"
                    End If
                End If

                mCnn.Open()
            End If
        Catch ex As Exception
            ' Cleared so that the next call builds and opens a fresh connection.
            mCnn = Nothing
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Tanquem la connexió
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CierraConexion()
        Try
            If mCnn Is Nothing = False Then
                ' Closing a connection with an uncommitted transaction makes the server roll that
                ' transaction back, so the transaction object is dropped along with it.
                mCnn.Close()
                mCnn.Dispose()
                mCnn = Nothing
                If mTrns IsNot Nothing Then
                    mTrns.Dispose()
                    mTrns = Nothing
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub obtieneDatosConexionSingletone()

        ' Copies the settings only when a ClassSingeltoneCAD instance exists; then it overwrites the
        ' server, database, user and password set through the properties. autentificacionSql is
        ' not taken from it.
        If ClassSingeltoneCAD.existeInstancia Then

            Dim ldatosConexion = ClassSingeltoneCAD.instancia

            strDatabase = ldatosConexion.bdd

            strPassword = ldatosConexion.contrasenya

            strServer = ldatosConexion.servidor

            strUsuario = ldatosConexion.usuario

        End If
    End Sub

#End Region

#Region "implementacion de interfaz"
    Public Function iSpConsulta(eStored As String, Optional ePrm As System.Collections.Generic.Dictionary(Of String, Object) = Nothing) As DataSet Implements interficies.iBaseAccesoDatos.iSpConsulta
        Return Me.SpConsulta(eStored, ePrm)
    End Function

    Public Sub iSpEjecuta(eStored As String, Optional ePrm As System.Collections.Generic.Dictionary(Of String, Object) = Nothing) Implements interficies.iBaseAccesoDatos.iSpEjecuta
        Try
            Call Me.SpEjecuta(eStored, ePrm)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function iSqlConsulta(eConsulta As String) As DataSet Implements interficies.iBaseAccesoDatos.iSqlConsulta
        Return Me.sqlConsulta(eConsulta)
    End Function

    Public Sub iSqlEjecuta(eCadena As String) Implements interficies.iBaseAccesoDatos.iSqlEjecuta
        Try
            Call Me.SqlEjecuta(eCadena)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub iCierraConexion() Implements interficies.iBaseAccesoDatos.iCierraConexion
        Me.CierraConexion()
    End Sub

    Public ReadOnly Property iReturnValue As Integer Implements interficies.iBaseAccesoDatos.iReturnValue
        Get
            iReturnValue = Me.valorRetornado
        End Get
    End Property

    Public ReadOnly Property iCaracterParametro As String Implements interficies.iBaseAccesoDatos.iCaracterParametro
        Get
            ' Prefix expected on the parameter names passed in the dictionaries.
            iCaracterParametro = "@"
        End Get
    End Property
#End Region


End Class
End Namespace
