Namespace Brivitia.SiCAP.Win

    ''' <summary>
    ''' As BaseABMReglas, for the list forms on the framework's grid of BaseABM2; the list and the search also go
    ''' through SiCAP's rules and search.
    ''' </summary>
    Public Class BaseABM2Reglas
        Inherits Brivitia.Win.BaseABM2

        ''' <summary>
        ''' The framework's GetReglas is sealed here and forwards to GetReglasSiCAP, which BaseABM2
        ''' routes to its shadowing GetReglas, so the framework ends up using whatever rules a
        ''' subclass returns from the SiCAP-typed GetReglas.
        ''' </summary>
        Protected NotOverridable Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return GetReglasSiCAP()
        End Function

        Protected NotOverridable Overrides Function GetEntidad() As Brivitia.Entidades.Entidad
            Return GetEntidadSiCAP()
        End Function

        Protected NotOverridable Overrides Function GetDetalle(ByVal estado As StateForm) As Brivitia.Win.BaseDetalle
            Return GetDetalleSiCAP(estado)
        End Function

        ''' <summary>
        ''' Default used only when nothing overrides BaseABM2.GetReglas, which reaches this through
        ''' MyBase.
        ''' </summary>
        Protected Overridable Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return New Brivitia.SiCAP.Reglas.Base()
        End Function

        Protected Overridable Function GetEntidadSiCAP() As Brivitia.SiCAP.Entidades.Entidad
            Return Nothing
        End Function

        Protected Overridable Function GetDetalleSiCAP(ByVal estado As StateForm) As BaseDetalle
            Return Nothing
        End Function

        ''' <summary>
        ''' The cast needs rg to be a SiCAP rules object, as GetReglas above returns; any other type
        ''' throws InvalidCastException.
        ''' </summary>
        Protected NotOverridable Overrides Function GetAll(ByVal rg As Brivitia.Reglas.Base) As DataTable
            Return GetAllSiCAP(CType(rg, Brivitia.SiCAP.Reglas.Base))
        End Function

        ''' <summary>
        ''' Only Columna and Valor are copied into the new SiCAP search object.
        ''' </summary>
        Protected NotOverridable Overrides Function Buscar(ByVal rg As Brivitia.Reglas.Base, ByVal bus As Brivitia.Entidades.Buscar) As DataTable
            Return BuscarSiCAP(CType(rg, Brivitia.SiCAP.Reglas.Base), New Brivitia.SiCAP.Entidades.Buscar With {.Columna = bus.Columna, .Valor = bus.Valor})
        End Function

        Protected Overridable Function GetAllSiCAP(ByVal rg As Brivitia.SiCAP.Reglas.Base) As DataTable
            Return rg.GetAll()
        End Function

        Protected Overridable Function BuscarSiCAP(ByVal rg As Brivitia.SiCAP.Reglas.Base, ByVal bus As Brivitia.SiCAP.Entidades.Buscar) As DataTable
            Return rg.Buscar(bus)
        End Function

    End Class

    ''' <summary>
    ''' SiCAP's list form on the framework's grid of BaseABM2.
    ''' </summary>
    Public Class BaseABM2
        Inherits BaseABM2Reglas

        ''' <summary>
        ''' Shadows gives subclasses a SiCAP-typed GetReglas to override. It calls
        ''' MyBase.GetReglasSiCAP because this class's own GetReglasSiCAP calls back into GetReglas,
        ''' so going through Me would recurse without end.
        ''' </summary>
        Protected Overridable Shadows Function GetReglas() As Brivitia.SiCAP.Reglas.Base
            Return MyBase.GetReglasSiCAP()
        End Function

        Protected Overridable Shadows Function GetEntidad() As Brivitia.SiCAP.Entidades.Entidad
            Return MyBase.GetEntidadSiCAP()
        End Function

        Protected Overridable Shadows Function GetDetalle(ByVal estado As StateForm) As BaseDetalle
            Return MyBase.GetDetalleSiCAP(estado)
        End Function

        ''' <summary>
        ''' Closes the loop: framework GetReglas, then BaseABM2Reglas, then here, then the
        ''' overridable GetReglas above, either a subclass override or the default.
        ''' </summary>
        Protected NotOverridable Overrides Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return GetReglas()
        End Function

        Protected NotOverridable Overrides Function GetEntidadSiCAP() As Brivitia.SiCAP.Entidades.Entidad
            Return GetEntidad()
        End Function

        Protected NotOverridable Overrides Function GetDetalleSiCAP(ByVal estado As StateForm) As BaseDetalle
            Return GetDetalle(estado)
        End Function

        ''' <summary>
        ''' Overloads rather than Overrides, because the parameter is the SiCAP rules type, so an
        ''' override here receives rules that are already cast.
        ''' </summary>
        Protected Overridable Overloads Function GetAll(ByVal rg As Brivitia.SiCAP.Reglas.Base) As DataTable
            Return MyBase.GetAllSiCAP(rg)
        End Function

        Protected Overridable Overloads Function Buscar(ByVal rg As Brivitia.SiCAP.Reglas.Base, ByVal bus As Brivitia.SiCAP.Entidades.Buscar) As DataTable
            Return MyBase.BuscarSiCAP(rg, bus)
        End Function

        ''' <summary>
        ''' The list path runs framework GetAll, the cast in BaseABM2Reglas, this method, then the
        ''' SiCAP-typed GetAll overload.
        ''' </summary>
        Protected NotOverridable Overrides Function GetAllSiCAP(ByVal rg As Brivitia.SiCAP.Reglas.Base) As DataTable
            Return GetAll(rg)
        End Function

        ''' <summary>
        ''' The search follows the same path, with the search object already converted to the SiCAP
        ''' type.
        ''' </summary>
        Protected NotOverridable Overrides Function BuscarSiCAP(ByVal rg As Brivitia.SiCAP.Reglas.Base, ByVal bus As Brivitia.SiCAP.Entidades.Buscar) As DataTable
            Return Buscar(rg, bus)
        End Function

    End Class

End Namespace
