Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' Dominios' list form (DataGridView): the framework's, with its rules and entity typed as Dominios'
    ''' rules base and entity base (its detail is the framework's).
    ''' </summary>
    Public Class BaseABM
        Inherits BaseABMDominios

        Protected Overridable Shadows Function GetReglas() As Brivitia.Dominios.Reglas.Base
            Return New Brivitia.Dominios.Reglas.Base()
        End Function

        Protected Overridable Shadows Function GetEntidad() As Brivitia.Dominios.Entidades.Entidad
            Return Nothing
        End Function

        Protected NotOverridable Overrides Function GetReglasDominios() As Global.Brivitia.Reglas.Base
            Return GetReglas()
        End Function

        Protected NotOverridable Overrides Function GetEntidadDominios() As Global.Brivitia.Entidades.Entidad
            Return GetEntidad()
        End Function

    End Class

End Namespace
