' Holds one dosage schedule and fills itself from a DataRow through recibeRow, which copies each
' named column into its matching field, including the inherited id.
Imports ARQUITECTURA

Public Class posologiaCE

    Inherits entidadBase
    Public idPaciente As Integer
    Public medicamento As Integer
    Public periodicidad As String
    Public numeroDias As Integer
    Public fechaIni As Date
    Public fechaFin As Date
    Public cantManyana As Decimal
    Public cantMediodia As Decimal
    Public cantTarde As Decimal
    Public cantNoche As Decimal
    Public fueraBlister As String

    ''' <summary>
    ''' Each column must exist in the row and hold a value that converts to the field's type,
    ''' because CType throws on DBNull and one null column stops the whole load.
    ''' </summary>
    Public Sub recibeRow(ByVal eRow As DataRow)
        id = CType(eRow("POS_ID"), Integer)
        idPaciente = CType(eRow("PAC_ID"), Integer)
        medicamento = CType(eRow("MED_ID"), Integer)
        periodicidad = CType(eRow("POS_PERIODICIDAD"), String)
        numeroDias = CType(eRow("POS_NUMERO_DIAS"), Integer)
        fechaIni = CType(eRow("POS_FECHA_INI"), Date)
        fechaFin = CType(eRow("POS_FECHA_FIN"), Date)
        cantManyana = CType(eRow("POS_CANT_MANY"), Decimal)
        cantMediodia = CType(eRow("POS_CANT_MEDIO"), Decimal)
        cantTarde = CType(eRow("POS_CANT_TARDE"), Decimal)
        cantNoche = CType(eRow("POS_CANT_NOCHE"), Decimal)
        fueraBlister = CType(eRow("POS_FUERA_SPD"), String)
    End Sub


End Class
