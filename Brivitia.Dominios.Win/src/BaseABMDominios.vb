Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' The framework's list form (DataGridView) whose rules and entity hooks ask Dominios' list
    ''' (BaseABM) for them: BaseABM declares those hooks with Dominios' own types, which its lists override.
    ''' </summary>
    Public MustInherit Class BaseABMDominios
        Inherits Global.Brivitia.Win.BaseABM

        Protected NotOverridable Overrides Function GetReglas() As Global.Brivitia.Reglas.Base
            Return GetReglasDominios()
        End Function

        Protected NotOverridable Overrides Function GetEntidad() As Global.Brivitia.Entidades.Entidad
            Return GetEntidadDominios()
        End Function

        Protected MustOverride Function GetReglasDominios() As Global.Brivitia.Reglas.Base

        Protected MustOverride Function GetEntidadDominios() As Global.Brivitia.Entidades.Entidad

    End Class

End Namespace
