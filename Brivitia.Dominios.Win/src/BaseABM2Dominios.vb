Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' The framework's list form (UltraGrid) whose rules, entity and detail hooks ask Dominios' list
    ''' (BaseABM2) for them: BaseABM2 declares those hooks with Dominios' own types, which its lists override.
    ''' </summary>
    Public MustInherit Class BaseABM2Dominios
        Inherits Global.Brivitia.Win.BaseABM2

        Protected NotOverridable Overrides Function GetReglas() As Global.Brivitia.Reglas.Base
            Return GetReglasDominios()
        End Function

        Protected NotOverridable Overrides Function GetEntidad() As Global.Brivitia.Entidades.Entidad
            Return GetEntidadDominios()
        End Function

        Protected NotOverridable Overrides Function GetDetalle(ByVal estado As Global.Brivitia.Win.StateForm) As Global.Brivitia.Win.BaseDetalle
            Return GetDetalleDominios(estado)
        End Function

        Protected MustOverride Function GetReglasDominios() As Global.Brivitia.Reglas.Base

        Protected MustOverride Function GetEntidadDominios() As Global.Brivitia.Entidades.Entidad

        Protected MustOverride Function GetDetalleDominios(ByVal estado As Global.Brivitia.Win.StateForm) As Global.Brivitia.Win.BaseDetalle

    End Class

End Namespace
