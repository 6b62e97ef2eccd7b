Imports System.IO
Imports System.Xml

Public Class CONTAC

  Private ds As New DataSet
  ''' <summary>
  ''' Relative name, resolved against the current working directory.
  ''' </summary>
  Private nombreFichero As String = "PARAM.XML"

  Private mesComprobado As String

  Public Sub New()

    Dim mTablaParam As DataTable
    Dim mNewRow As DataRow

    If File.Exists(nombreFichero) Then
      ' El formato ya existe, se carga el fichero de formato
      ds.ReadXml(nombreFichero)
    Else
      ' El formato no existe, se crea la tabla de parámetros
      mTablaParam = New DataTable
      mTablaParam.Columns.Add("ID", GetType(Integer))
      mTablaParam.Columns.Add("VAL_NUM", GetType(Decimal))
      mTablaParam.Columns.Add("VAL_TXT", GetType(String))
      mTablaParam.Columns.Add("VAL_DTE", GetType(Date))
      ds.Tables.Add(mTablaParam)
    End If

    ' The row with ID 1 holds the last month checked.
    For Each mNewRow In ds.Tables(0).Rows
      If mNewRow.Item("ID") = 1 Then
        mesComprobado = mNewRow.Item("VAL_TXT")
      End If
    Next

  End Sub

  Function mesDescuadrado() As Boolean

    Dim mNewRow As DataRow
    Dim blnTrovat As Boolean
    Dim pes As String

    mesDescuadrado = True

    ' The "/" becomes the current culture's date separator.
    pes = Format(DateTime.Now, "MM/yyyy")

    ' The month recorded below is kept in mesComprobado too, so a later call on this instance
    ' returns False.
    If mesComprobado = pes Then
      mesDescuadrado = False
    Else

      mesComprobado = pes
      blnTrovat = False

      For Each mNewRow In ds.Tables(0).Rows
        If mNewRow.Item("ID") = 1 Then
          mNewRow.Item("VAL_TXT") = pes
          blnTrovat = True
        End If
      Next

      If Not blnTrovat Then
        mNewRow = ds.Tables(0).NewRow
        mNewRow.Item("ID") = 1
        mNewRow.Item("VAL_TXT") = pes
        ds.Tables(0).Rows.Add(mNewRow)
      End If

    End If

    ' Written on every call, creating the file on the first check.
    ds.WriteXml(nombreFichero)

  End Function

End Class
