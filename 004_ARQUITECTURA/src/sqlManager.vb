Imports CAD.Base.conexiones

''' <summary>
''' Collects fields through add and renders them as one INSERT or UPDATE string; the caller adds
''' fields, then calls autoAccion or sets accion, then calls toSql. Fields flagged as where both
''' locate the row and form the UPDATE filter.
''' </summary>
Public Class sqlManager
    ''' <summary>
    ''' Variables propias
    ''' </summary>
    Public nombreTabla As String
    Public accion As tipoAccion = tipoAccion.insert
    ''' <summary>
    ''' List order is the column order of the generated statements.
    ''' </summary>
    Private listaCampos As List(Of sqlCampos) = New List(Of sqlCampos)
    Public Enum tipoAccion
        insert
        update
    End Enum

    Public Sub New(ByVal eNombreTabla As String)
        Me.nombreTabla = eNombreTabla
    End Sub

    Public Sub add(ByVal nombreCampo As String, ByVal tipo As tipoDatos, ByVal valor As Object, Optional ByVal eWhere As Boolean = False)
        listaCampos.Add(New sqlCampos(nombreCampo, tipo, valor, eWhere))
    End Sub

#Region " FUNCIONES PRIVADAS "
    Private Function cpoFechaSql(ByVal efecha As Date) As String
        Return "'" & Format(efecha, "yyyyMMdd") & "'"
    End Function

    Private Function cpoFecha(ByVal efecha As Date) As String
        Return "#" & Format(efecha, "yyyy/MM/dd") & "#"
    End Function

    Private Function cpoNumeroEntero(ByVal eImporte As Integer) As String
        Return eImporte.ToString
    End Function

    Private Function cpoNumeroDecimal(ByVal eDecimal As Decimal) As String
        ' Decimal.ToString follows the current culture; the comma is swapped for a dot, so 12,5
        ' becomes 12.5.
        Return eDecimal.ToString.Replace(",", ".")
    End Function

    Private Function cpoTexto(ByVal eTexto As String) As String
        ' Embedded single quotes become spaces, so it's is written as 'it s'.
        Return "'" & eTexto.Replace("'", " ") & "'"
    End Function

    ''' <summary>
    ''' Missing values (Nothing or DBNull) are replaced before formatting: 0 for numbers, a fixed
    ''' fallback date for dates, empty text for text; tdFechaSql also treats an empty string as
    ''' missing. A type not listed returns an empty string.
    ''' </summary>
    Private Function getCampo(ByVal eValor As Object, ByVal etipo As tipoDatos) As String
        Dim ret As String = ""
        Select Case etipo
            Case tipoDatos.tdNumericoDecimal
                If eValor Is DBNull.Value Or eValor Is Nothing Then eValor = 0
                ret = cpoNumeroDecimal(eValor)
            Case tipoDatos.tdFecha
                If eValor Is DBNull.Value Or eValor Is Nothing Then eValor = #1/1/1950#
                ret = cpoFecha(eValor)
            Case tipoDatos.tdNumericoEntero
                If eValor Is DBNull.Value Or eValor Is Nothing Then eValor = 0
                ret = cpoNumeroEntero(eValor)
            Case tipoDatos.tdTexto
                If eValor Is DBNull.Value Or eValor Is Nothing Then eValor = ""
                ret = cpoTexto(eValor)
            Case tipoDatos.tdFechaSql
                If eValor Is DBNull.Value OrElse eValor Is Nothing OrElse eValor.ToString = "" Then eValor = #1/1/1950#
                ret = cpoFechaSql(eValor)
        End Select
        Return ret
    End Function

#End Region

    Public Function autoAccion(ByVal oCad As ClassDatos) As Boolean

        ' Builds a SELECT filtered by every where field, joined with and.
        Dim sqlBusqueda As String = "select * from " & nombreTabla & " where "
        Dim sqlAnd As String = ""
        Dim reg As Boolean = False ' Para indicar que no existe
        Dim oDs As DataSet
        ' Se localiza el registro a través del campo o campos Where
        For Each campo As sqlCampos In listaCampos
            ' Se buscan los valores que son clave
            If campo.campoWhere Then
                sqlBusqueda &= sqlAnd & campo.nombreCampo & " = " & getCampo(campo.valor, campo.tipoDato)
                sqlAnd = " and "
            End If
        Next
        oDs = oCad.iSqlConsulta(sqlBusqueda)
        ' Se busca el registro.
        If oDs.Tables(0).Rows.Count = 0 Then
            reg = True
            accion = tipoAccion.insert
        Else
            accion = tipoAccion.update
            For Each campo As sqlCampos In listaCampos
                If getCampo(oDs.Tables(0).Rows(0).Item(campo.nombreCampo), campo.tipoDato) <> getCampo(campo.valor, campo.tipoDato) Then
                    reg = True
                End If
            Next
        End If
        Return (reg)
    End Function

#Region " FUNCIONES DE ACCION"

    ''' <summary>
    ''' Non-where fields go into SET separated by commas, and where fields into WHERE joined by and.
    ''' Example: codigo 7 flagged where and importe 12.5 give UPDATE T SET importe = 12.5 WHERE
    ''' codigo = 7.
    ''' </summary>
    Private Function toUpdate() As String
        Dim sql As String = "UPDATE " & nombreTabla & " SET "
        Dim sqlWhere As String = " WHERE "
        Dim ySql As String = ""
        Dim ySqlWhere As String = ""
        ' Se buscan los campos que se van a actualizar
        For Each campo As sqlCampos In listaCampos
            If Not campo.campoWhere Then
                sql &= ySql & campo.nombreCampo & " = " & getCampo(campo.valor, campo.tipoDato)
                ySql = ","
            Else
                sqlWhere &= ySqlWhere & campo.nombreCampo & " = " & getCampo(campo.valor, campo.tipoDato)
                ySqlWhere = " and "
            End If
        Next
        Return sql & sqlWhere
    End Function

    ''' <summary>
    ''' Every field, where ones included, is written, with names and values in the same list order.
    ''' </summary>
    Private Function toInsert() As String
        Dim sql As String = "insert into " & nombreTabla & " ("
        Dim ySql As String = ""
        For Each campo As sqlCampos In listaCampos
            sql &= ySql & campo.nombreCampo
            ySql = ","
        Next
        sql &= ") values ("
        ySql = ""
        For Each campo As sqlCampos In listaCampos
            sql &= ySql & getCampo(campo.valor, campo.tipoDato)
            ySql = ","
        Next
        sql &= ")"
        Return sql
    End Function

    ''' <summary>
    ''' Renders the statement matching accion, which autoAccion sets or which stays insert by
    ''' default.
    ''' </summary>
    Public Function toSql() As String
        Dim sql As String = ""
        If accion = tipoAccion.insert Then
            sql = toInsert()
        End If
        If accion = tipoAccion.update Then
            sql = toUpdate()
        End If
        Return sql
    End Function

    ''' <summary>
    ''' Recupera el autonumerico de la tabla actual.
    ''' La tabla debe de estar definida en la clase
    ''' </summary>
    Public Function identity(ByVal nombreCampo As String, ByVal cad As ClassDatos) As Integer
        ' Reads MAX of the given column over the whole table from the aggregate row; 0 is returned
        ' if the result does not have exactly one row.
        Dim ret As Integer = 0
        Dim oDs As DataSet
        oDs = cad.iSqlConsulta("select max(" & nombreCampo & ") as id from " & nombreTabla)
        If oDs.Tables(0).Rows.Count = 1 Then
            ret = CInt(oDs.Tables(0).Rows(0).Item("id"))
        End If
        Return ret
    End Function

#End Region

End Class
