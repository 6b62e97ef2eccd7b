' Contract for data-access providers: text and stored-procedure queries return a DataSet, commands
' return nothing, plus an explicit close and two provider-specific values.
Namespace interficies
Public Interface iBaseAccesoDatos

    Function iSqlConsulta(eConsulta As String) As DataSet
    Function iSpConsulta(eStored As String, Optional ePrm As Generic.Dictionary(Of String, Object) = Nothing) As DataSet

    Sub iSqlEjecuta(eCadena As String)
    Sub iSpEjecuta(eStored As String, Optional ePrm As Generic.Dictionary(Of String, Object) = Nothing)

    Sub iCierraConexion()

    ReadOnly Property iReturnValue() As Integer
    ReadOnly Property iCaracterParametro() As String
End Interface
End Namespace
