Namespace Brivitia.SiCAP.Win

    ''' <summary>
    ''' The framework's list forms with SiCAP's rules, entities and detail forms: the framework's Nuevo, Editar,
    ''' Borrar, RefreshGrid and Buscar go to what BaseABM / BaseABM2 give.
    ''' </summary>
    Public Class BaseABMReglas
        Inherits Brivitia.Win.BaseABM

        Protected NotOverridable Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return GetReglasSiCAP()
        End Function

        Protected NotOverridable Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
            Return GetEntidadSiCAP()
        End Function

        Protected NotOverridable Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.Win.BaseDetalle
            Return GetDetalleSiCAP(estado)
        End Function

        Protected Overridable Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return New Brivitia.SiCAP.Reglas.Base()
        End Function

        Protected Overridable Function GetEntidadSiCAP() As Brivitia.SiCAP.Entidades.Entidad
            Return Nothing
        End Function

        Protected Overridable Function GetDetalleSiCAP(ByVal estado As StateForm) As BaseDetalle
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' SiCAP's list form (a grid of the rows of its rules, with new, edit, delete, search and print).
    ''' </summary>
    Public Class BaseABM
        Inherits BaseABMReglas

        Protected Overridable Shadows Function GetReglas() As Brivitia.SiCAP.Reglas.Base
            Return MyBase.GetReglasSiCAP()
        End Function

        Protected Overridable Shadows Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
            Return MyBase.GetEntidadSiCAP()
        End Function

        Protected Overridable Shadows Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
            Return MyBase.GetDetalleSiCAP(estado)
        End Function

        Protected NotOverridable Overrides Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return GetReglas()
        End Function

        Protected NotOverridable Overrides Function GetEntidadSiCAP() As Brivitia.SiCAP.Entidades.Entidad
            Return GetEntidad()
        End Function

        Protected NotOverridable Overrides Function GetDetalleSiCAP(ByVal estado As StateForm) As BaseDetalle
            Return GetDetalle(estado)
        End Function

    End Class

End Namespace
