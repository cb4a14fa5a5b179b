Namespace Brivitia.SiCAP.Win

    ''' <summary>
    ''' The framework's detail form with SiCAP's rules: the framework's Aceptar, Insertar and Actualizar go to the
    ''' rules that BaseDetalle.GetReglas gives.
    ''' </summary>
    Public Class BaseDetalleReglas
        Inherits Brivitia.Win.BaseDetalle

        Protected NotOverridable Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return GetReglasSiCAP()
        End Function

        Protected Overridable Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return New Brivitia.SiCAP.Reglas.Base()
        End Function

    End Class

    ''' <summary>
    ''' SiCAP's detail form: its screens give SiCAP's rules and read their entity's members from _entidad, which
    ''' holds the framework's entity of the form.
    ''' </summary>
    Public Class BaseDetalle
        Inherits BaseDetalleReglas

        Protected Shadows Property _entidad As Object
            Get
                Return MyBase._entidad
            End Get
            Set(ByVal value As Object)
                MyBase._entidad = CType(value, Brivitia.Entidades.Entidad)
            End Set
        End Property

        Protected Overridable Shadows Function GetReglas() As Brivitia.SiCAP.Reglas.Base
            Return MyBase.GetReglasSiCAP()
        End Function

        Protected NotOverridable Overrides Function GetReglasSiCAP() As Brivitia.SiCAP.Reglas.Base
            Return GetReglas()
        End Function

    End Class

End Namespace
