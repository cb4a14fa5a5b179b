Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' Dominios' own name for the framework's detail form base, whose entity its screens read
    ''' late-bound.
    ''' </summary>
    Public Class BaseDetalle
        Inherits Global.Brivitia.Win.BaseDetalle

        ''' <summary>
        ''' The entity on screen, as the framework's detail holds it; Dominios' screens read its
        ''' members late-bound (Cuenta, Deudas, Gestiones of the account on screen).
        ''' </summary>
        Protected Shadows Property _entidad As Object
            Get
                Return MyBase._entidad
            End Get
            Set(ByVal value As Object)
                MyBase._entidad = CType(value, Global.Brivitia.Entidades.Entidad)
            End Set
        End Property

    End Class

End Namespace
