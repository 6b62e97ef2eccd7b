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
    Dim mFila As DataRow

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
    For Each mFila In ds.Tables(0).Rows
      If mFila.Item("ID") = 1 Then
        mesComprobado = mFila.Item("VAL_TXT")
      End If
    Next

  End Sub

  Function mesDescuadrado() As Boolean

    Dim mFila As DataRow
    Dim blnEncontrado As Boolean
    Dim mesActual As String

    mesDescuadrado = True

    ' The "/" becomes the current culture's date separator.
    mesActual = Format(DateTime.Now, "MM/yyyy")

    ' The month recorded below is kept in mesComprobado too, so a later call on this instance
    ' returns False.
    If mesComprobado = mesActual Then
      mesDescuadrado = False
    Else

      mesComprobado = mesActual
      blnEncontrado = False

      For Each mFila In ds.Tables(0).Rows
        If mFila.Item("ID") = 1 Then
          mFila.Item("VAL_TXT") = mesActual
          blnEncontrado = True
        End If
      Next

      If Not blnEncontrado Then
        mFila = ds.Tables(0).NewRow
        mFila.Item("ID") = 1
        mFila.Item("VAL_TXT") = mesActual
        ds.Tables(0).Rows.Add(mFila)
      End If

    End If

    ' Written on every call, creating the file on the first check.
    ds.WriteXml(nombreFichero)

  End Function

End Class
