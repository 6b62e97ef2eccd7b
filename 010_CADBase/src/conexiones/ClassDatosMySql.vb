' Implements the data-access interface on MySQL. Each query or command method asks getCommand for
' a command. getCommand opens the shared connection through iniciaConexion when none is held, and
' attaches mTrans when it is not Nothing. The method then runs the command and closes the
' connection through cierraConexion. Queries return a filled DataSet, and stored-procedure calls
' turn dictionary entries into named parameters. mCn is the state carried between calls.
Imports MySql.Data.MySqlClient

Namespace conexiones
Public Class ClassDatosMySql
    Implements CAD.Base.interficies.iBaseAccesoDatos


    Private mServidor As String
    Private mUsuario As String
    Private mContrasenya As String
    Private mBdd As String
    ''' <summary>
    ''' Used only when the connection string is built, so a new value takes effect at the next open,
    ''' not on a connection already held.
    ''' </summary>
    Private mPort As Integer = 3306
    Private mCn As MySqlConnection
    Private mTrans As MySqlTransaction

    Property puerto() As Integer
        Get
            Return mPort
        End Get
        Set(ByVal value As Integer)
            mPort = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the settings; no connection is opened until the first command is requested.
    ''' </summary>
    Sub New(ByVal eServidor As String, ByVal eUsuario As String, ByVal eContrasenya As String, ByVal eBdd As String)


        mServidor = eServidor
        mUsuario = eUsuario
        mContrasenya = eContrasenya
        mBdd = eBdd

    End Sub


    ''' <summary>
    ''' Opens or reuses mCn first, so the returned command is always bound to a live connection, or
    ''' an exception propagates.
    ''' </summary>
    Private Function getCommand(eConsulta As String) As MySqlCommand
        Dim oComand As MySqlCommand = Nothing

        Try
            iniciaConexion()

            If mTrans Is Nothing Then
                oComand = New MySqlCommand(eConsulta, mCn)
            Else
                oComand = New MySqlCommand(eConsulta, mCn, mTrans)
            End If

        Catch ex As Exception
            Throw ex
        End Try

        Return oComand
    End Function


    ''' <summary>
    ''' Does nothing when mCn is already Nothing. Clearing it makes the next iniciaConexion build a
    ''' new connection from the current fields.
    ''' </summary>
    Public Sub cierraConexion()
        Try
            If Not mCn Is Nothing Then
                mCn.Close()
                mCn = Nothing

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub iniciaConexion()
        Try
            ' An existing connection is reused. A new one is built only after cierraConexion has
            ' cleared mCn, or after an open that failed.
            If mCn Is Nothing Then
                Dim cadena As String

                ' With server "db1", port 3306 and database "test" this starts
                ' "Server=db1;Port=3306;Database=test;" followed by Uid and Pwd.
                cadena = "Server=" & mServidor & ";" & _
                    "Port=" & mPort & ";" & _
                    "Database=" & mBdd & ";" & _
                    "Uid=" & mUsuario & ";" & _
                    "Pwd=" & mContrasenya & ";"


                mCn = New MySqlConnection(cadena)
                mCn.Open()

            End If

        Catch ex As Exception
            mCn = Nothing
            Throw ex
        End Try

    End Sub


    Public Function iSpConsulta(eStored As String, Optional ePrm As Generic.Dictionary(Of String, Object) = Nothing) As DataSet Implements interficies.iBaseAccesoDatos.iSpConsulta
        Dim oDs As New DataSet
        Dim oAdapter As MySqlDataAdapter
        Dim oComand As MySqlCommand
        Dim oEntrada As Generic.KeyValuePair(Of String, Object)
        Try


            oComand = Me.getCommand(eStored)
            oComand.Connection = mCn
            oComand.CommandType = Data.CommandType.StoredProcedure

            If Not ePrm Is Nothing Then
                ' Each dictionary key is used as the parameter name exactly as given, so it must
                ' match the procedure's parameter names.
                For Each oEntrada In ePrm
                    oComand.Parameters.Add(New MySqlParameter(oEntrada.Key, oEntrada.Value))
                Next
            End If


            oAdapter = New MySqlDataAdapter(oComand)
            oAdapter.Fill(oDs)
            ' When Fill throws, this line is skipped and mCn stays open, to be reused by the next
            ' call or closed by iCierraConexion.
            Me.cierraConexion()
        Catch ex As Exception
            Throw ex
        End Try

        Return oDs

    End Function

    Public Sub iSpEjecuta(eStored As String, Optional ePrm As Generic.Dictionary(Of String, Object) = Nothing) Implements interficies.iBaseAccesoDatos.iSpEjecuta
        Dim oComand As MySqlCommand
        Dim oEntrada As Generic.KeyValuePair(Of String, Object)

        Try
            oComand = Me.getCommand(eStored)

            If Not ePrm Is Nothing Then
                For Each oEntrada In ePrm
                    oComand.Parameters.Add(New MySqlParameter(oEntrada.Key, oEntrada.Value))
                Next
            End If

            ' Only has to be set before ExecuteNonQuery, so setting it after the parameters are
            ' added is fine.
            oComand.CommandType = Data.CommandType.StoredProcedure
            oComand.ExecuteNonQuery()
            Me.cierraConexion()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Runs the text exactly as passed; no parameters can be supplied on this path.
    ''' </summary>
    Public Function iSqlConsulta(eConsulta As String) As DataSet Implements interficies.iBaseAccesoDatos.iSqlConsulta

        Dim oDs As New DataSet
        Try
            Dim oCommand As MySqlCommand
            Dim oAdapter As MySqlDataAdapter

            oCommand = Me.getCommand(eConsulta)
            oCommand.CommandType = Data.CommandType.Text
            oAdapter = New MySqlDataAdapter(oCommand)
            oAdapter.Fill(oDs)
            Me.cierraConexion()
        Catch ex As Exception
            Throw ex
        End Try

        Return oDs
    End Function

    Public Sub iSqlEjecuta(eCadena As String) Implements interficies.iBaseAccesoDatos.iSqlEjecuta
        Try
            Dim Comando As MySqlCommand

            Comando = Me.getCommand(eCadena)
            Comando.CommandType = Data.CommandType.Text
            Comando.ExecuteNonQuery()
            Me.cierraConexion()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub iCierraConexion() Implements interficies.iBaseAccesoDatos.iCierraConexion
        Me.cierraConexion()
    End Sub


    ''' <summary>
    ''' Always 0 for this provider; no procedure return value is read.
    ''' </summary>
    Public ReadOnly Property iReturnValue() As Integer Implements interficies.iBaseAccesoDatos.iReturnValue
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Placeholder character callers use when writing parameter markers in SQL for this provider.
    ''' </summary>
    Public ReadOnly Property iCaracterParametro() As String Implements interficies.iBaseAccesoDatos.iCaracterParametro
        Get
            Return "?"
        End Get
    End Property
End Class
End Namespace
