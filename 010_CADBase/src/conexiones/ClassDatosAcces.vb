' Runs plain SQL against a local database file through OLE DB, behind the same data-access
' interface as the SQL Server class. One connection object is created lazily from the file path
' and optional password, then reused. Queries fill a DataSet, while statements open the
' connection, execute and close it. Stored-procedure calls are refused with an exception, and the
' return value is fixed at 0.
Imports System.Data.OleDb

Namespace conexiones
''' <summary>
''' Creada per fer comprovacions locals que no es volen fer a les bases de dades centrals.
''' </summary>
''' <remarks></remarks>
Public Class ClassDatosAcces
    Implements CAD.Base.interficies.iBaseAccesoDatos

    'ubicacion de la base de datos
    Public mUbicacionBaseDatos As String = ""

    ''' <summary>
    ''' Created once by openConection and kept for the life of the instance; the path and password
    ''' are read only then, so later changes to them do not reach it.
    ''' </summary>
    Dim MiConexion As OleDbConnection

    Public contrasenya As String = ""

    ''' <summary>
    ''' Only builds the connection object and leaves it closed, so each caller opens it as it needs.
    ''' </summary>
    Public Sub openConection()
        Try
            If MiConexion Is Nothing Then
                If contrasenya <> "" Then
                    MiConexion = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + _
                                                                 mUbicacionBaseDatos + ";" + _
                                                         "Jet OLEDB:Database Password=" + contrasenya + ";")
                Else
                    MiConexion = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + mUbicacionBaseDatos)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    Public Function consulta(ByVal eConsulta As String) As DataSet
        Dim infoDataSet As New DataSet

        Try
            Call Me.openConection()

            Dim InfoAdapter As New OleDbDataAdapter(eConsulta, MiConexion)

            ' Fill opens the closed connection itself and closes it again afterwards, so consulta
            ' needs no explicit Open or Close.
            InfoAdapter.Fill(infoDataSet)

        Catch ex As Exception
            Throw ex
        End Try

        Return infoDataSet

    End Function

    Public Sub ejecuta(ByVal eSql As String)
        Try
            Call Me.openConection()

            ' Opened explicitly because ExecuteNonQuery, unlike Fill, requires an open connection.
            MiConexion.Open()

            Dim InfoComando As New OleDbCommand(eSql, MiConexion)

            InfoComando.ExecuteNonQuery()

        Catch ex As Exception
            Throw ex
        Finally
            ' Closed also when the statement fails, so the next call can open it again.
            If MiConexion IsNot Nothing Then MiConexion.Close()
        End Try
    End Sub

#Region "implementacion de interfaz"
    Public Function iSpConsulta(eStored As String, Optional ePrm As System.Collections.Generic.Dictionary(Of String, Object) = Nothing) As System.Data.DataSet Implements interficies.iBaseAccesoDatos.iSpConsulta
        ' Always throws, so callers of the interface must not route stored procedures to this
        ' class.
        Throw New Exception("En acces no hay storeds")
    End Function

    Public Sub iSpEjecuta(eStored As String, Optional ePrm As System.Collections.Generic.Dictionary(Of String, Object) = Nothing) Implements interficies.iBaseAccesoDatos.iSpEjecuta
        Throw New Exception("En acces no hay storeds")
    End Sub

    Public Function iSqlConsulta(eConsulta As String) As DataSet Implements interficies.iBaseAccesoDatos.iSqlConsulta
        Return Me.consulta(eConsulta)
    End Function

    Public Sub iSqlEjecuta(eCadena As String) Implements interficies.iBaseAccesoDatos.iSqlEjecuta
        Try
            Call Me.ejecuta(eCadena)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Left empty: the connection is already closed after every call, and the object is kept for
    ''' reuse.
    ''' </summary>
    Public Sub iCierraConexion() Implements interficies.iBaseAccesoDatos.iCierraConexion

    End Sub

    Public ReadOnly Property iReturnValue As Integer Implements interficies.iBaseAccesoDatos.iReturnValue
        Get
            ' Fixed at 0 because nothing here runs a procedure that could return a value.
            Return 0
        End Get
    End Property

    Public ReadOnly Property iCaracterParametro As String Implements interficies.iBaseAccesoDatos.iCaracterParametro
        Get
            Return ""
        End Get
    End Property
#End Region
End Class
End Namespace
