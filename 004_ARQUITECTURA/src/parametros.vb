Imports CAD.Base.conexiones
Public Class parametros
    Dim oCad As New ClassDatos

    ''' <summary>
    ''' Constructing the object selects the VARIOS database, then queries PARAMETROS.
    ''' </summary>
    Public Sub New()
        oCad.Database = "VARIOS"
        oCad.iSqlConsulta("SELECT * FROM PARAMETROS")
    End Sub

End Class
