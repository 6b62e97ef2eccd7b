Imports System.Data.OleDb

Namespace conexiones
''' <summary>
''' Clase creada para consultas de ficheros CSV con el proveedor JET-OLEDB (Windows 2000 adelante).
''' Nota: Se usa el OLEDB en vez del ODBC por la versatilidad de tipar que este tiene.
''' </summary>
''' <remarks></remarks>
Public Class ClassDatosCSV

#Region "metodos publicos"
    Public Function cargaDataset(ByVal strFichero As String) As DataSet
        Dim Dset As New DataSet
        Dim oConn As OleDbConnection = Nothing

        Try
            ' Esto lo coje automáticamente...
            'https://support.microsoft.com/kb/278973/es

            ' Sobre tipos de datos
            'http://support.microsoft.com/kb/269370

            Dim strConn, sFileName, sFilePath As String
            ' The path must contain "\", because without it Substring(0, -1) throws. For example,
            ' "C:\datos\clientes.csv" has its last "\" at index 8. That gives the folder
            ' "C:\datos" (the Jet Data Source) and the name "clientes.csv" with length 21 - 8 - 1
            ' = 12 (the table).
            sFilePath = strFichero.Substring(0, strFichero.LastIndexOf("\"))
            sFileName = strFichero.Substring(strFichero.LastIndexOf("\") + 1, (strFichero.Length - strFichero.LastIndexOf("\") - 1))

            ' With no HDR or FMT given here, the format comes from a schema.ini in the folder if
            ' one exists, otherwise from the Jet text driver defaults.
            strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFilePath & ";Extended Properties=text;"

            ' We use an ADO connection object.
            oConn = New OleDbConnection(strConn)
            oConn.Open()

            Dim strSQL As String
            strSQL = "SELECT * FROM [" & sFileName & "]"

            Dim cmnd As New OleDbCommand(strSQL, oConn)
            Dim Dadap As New OleDbDataAdapter

            Dadap.SelectCommand = cmnd

            ' The whole file is loaded into one table named after the file.
            Dadap.Fill(Dset, sFileName)

            ' The data stays in Dset after the connection is closed.
            oConn.Close()
            oConn.Dispose()
            oConn = Nothing

        Catch ex As Exception
            Throw ex
        Finally
            ' Still set only when opening or filling failed: the connection is released then too.
            If oConn IsNot Nothing Then oConn.Dispose()
        End Try

        Return Dset
    End Function

    ''' <summary>
    ''' Carga un dataset de un fichero que contiene una definición
    ''' </summary>
    ''' <param name="strFichero">path del fichero que contiene la definición del CSV</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Para que funcione se han de cumplir las siguientes condiciones:
    '''     - El fichero ha de denominarse igual que el CSV cargado, pero extendido con ".shh"
    '''     - Su extensión ha de ser CSV y su contenido ha de ser exportado desde el Excel que tiene soporte para este formato.
    '''     - El separador puede ser " o no.
    '''     - El separador de campos ha de ser el default de la SO donde corra el servidor de SQLServer. Normalmente es ";".
    '''     - La primera fila ha de ser la que contenga los objetos que contienen la información.
    '''     - El tipo seleccionado ha de ser text o memo.
    '''     - El fichero "fichero.shh" contiene una definición en formato INI.
    ''' EJEMPLO_fichero.shh:
    '''[fichero]
    '''Col1=ISIN Text
    '''Col2=COD_PROD Integer
    '''Col3=NIF Text
    ''' </remarks>
    Public Function cargaDataset_DaD(ByVal strFichero As String) As DataSet
        Dim Dset As New DataSet
        Dim oConn As OleDbConnection = Nothing

        Try
            ' Esto lo coje automáticamente...
            'https://support.microsoft.com/kb/278973/es

            ' Sobre tipos de datos
            'http://support.microsoft.com/kb/269370

            Dim strConn, sFileName, sFilePath As String
            ' The same split rule as in cargaDataset: the path must contain "\".
            sFilePath = strFichero.Substring(0, strFichero.LastIndexOf("\"))
            sFileName = strFichero.Substring(strFichero.LastIndexOf("\") + 1, (strFichero.Length - strFichero.LastIndexOf("\") - 1))

            ' HDR=YES takes column names from the first row. FMT=CSVDelimited asks for
            ' comma-separated fields, though a schema.ini in the folder takes precedence.
            strConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & sFilePath & ";Extended Properties='text;HDR=YES;FMT=CSVDelimited'"

            ' We use an ADO connection object.
            oConn = New OleDbConnection(strConn)
            oConn.Open()

            Dim strSQL As String
            ' Rows with an empty ISIN or COD_PROD are skipped. A file without both column headers
            ' makes the query fail.
            strSQL = "SELECT * FROM [" & sFileName & "] WHERE ISIN IS NOT NULL AND COD_PROD IS NOT NULL"

            Dim cmnd As New OleDbCommand(strSQL, oConn)
            Dim Dadap As New OleDbDataAdapter

            Dadap.SelectCommand = cmnd

            Dadap.Fill(Dset, sFileName)

            oConn.Close()
            oConn.Dispose()
            oConn = Nothing

        Catch ex As Exception
            Throw ex
        Finally
            ' Still set only when opening or filling failed: the connection is released then too.
            If oConn IsNot Nothing Then oConn.Dispose()
        End Try

        Return Dset
    End Function
#End Region

End Class
End Namespace
