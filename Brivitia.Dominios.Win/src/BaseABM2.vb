Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' Dominios' list form (UltraGrid): the framework's, with its rules, entity and detail typed as
    ''' Dominios' rules base, entity base and detail form.
    ''' </summary>
    Public Class BaseABM2
        Inherits BaseABM2Dominios

        ''' <summary>The record chosen in the list (the agreements' break and detail use it).</summary>
        Protected _entidad As Brivitia.Dominios.Entidades.Entidad

        Protected Overridable Shadows Function GetReglas() As Brivitia.Dominios.Reglas.Base
            Return New Brivitia.Dominios.Reglas.Base()
        End Function

        Protected Overridable Shadows Function GetEntidad() As Brivitia.Dominios.Entidades.Entidad
            Return Nothing
        End Function

        Protected Overridable Shadows Function GetDetalle(ByVal estado As Global.Brivitia.Win.StateForm) As BaseDetalle
            Return Nothing
        End Function

        Protected NotOverridable Overrides Function GetReglasDominios() As Global.Brivitia.Reglas.Base
            Return GetReglas()
        End Function

        Protected NotOverridable Overrides Function GetEntidadDominios() As Global.Brivitia.Entidades.Entidad
            Return GetEntidad()
        End Function

        Protected NotOverridable Overrides Function GetDetalleDominios(ByVal estado As Global.Brivitia.Win.StateForm) As Global.Brivitia.Win.BaseDetalle
            Return GetDetalle(estado)
        End Function

    End Class

End Namespace
