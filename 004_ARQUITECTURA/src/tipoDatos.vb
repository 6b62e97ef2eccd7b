''' <summary>
''' Five data-type values; the code shown gives them no behaviour.
''' </summary>
Public Enum tipoDatos

    tdTexto
    tdNumericoEntero
    tdFecha
    tdNumericoDecimal
    tdFechaSql
End Enum
