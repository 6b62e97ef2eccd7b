Option Explicit On



Partial Class spd
    Partial Class medicamentosDataTable
    End Class
End Class
