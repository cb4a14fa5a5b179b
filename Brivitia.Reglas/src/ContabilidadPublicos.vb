''' <summary>
''' Settings of the accounting module, kept in Parametros.
''' </summary>
Public Class ContabilidadPublicos

    ''' <summary>The ledger account that sales go to by default; 0 when none is set.</summary>
    Public Shared ReadOnly Property ContabilidadCuentaVentas As Long
        Get
            Return Long.Parse(New Parametros().GetValorPD("ContabilidadCuentaVentas", "0"))
        End Get
    End Property

    ''' <summary>Whether a category may name a second ledger account.</summary>
    Public Shared ReadOnly Property ContabilidadCuentaSecundariaCategoria As Boolean
        Get
            Return Boolean.Parse(New Parametros().GetValorPD("ContabilidadCuentaSecundariaCategoria", Boolean.FalseString))
        End Get
    End Property

End Class
