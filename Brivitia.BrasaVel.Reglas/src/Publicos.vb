''' <summary>
''' Exposes configuration parameters as typed shared properties. Each property reads one named
''' parameter through Parametros.GetValorPD, passing a fallback text, and returns that text as a
''' String or converts it to Integer or Boolean. Every read builds a new Parametros, so nothing is
''' cached and each access calls GetValorPD again. The nested ParametrosSiMovil class gives each
''' setting two overloads: one taking a DataAccess, and a parameterless one that forwards Nothing.
''' The instance constructors only set the inherited entity name and data access.
''' </summary>
Public Class Publicos
    Inherits Brivitia.Reglas.Publicos

    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Publicos"
        Me.da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess object instead of creating a new one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()
        Me.NombreEntidad = "Publicos"
        Me.da = accesoDatos
    End Sub
    ''' <summary>
    ''' Integer.Parse throws FormatException or OverflowException when the text is not a whole
    ''' number in Integer range. When GetValorPD returns its fallback "3", the result is 3.
    ''' </summary>
    Public Shared ReadOnly Property OrganizarEntregaFormaDePago() As Integer
        Get
            Return Integer.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.OrganizarEntregasFormaDePago.ToString(), "3"))
        End Get
    End Property

    Public Shared ReadOnly Property OrganizarEntregaFiltraFechaEnvio() As Boolean
        Get
            ' Unlike the Boolean.Parse properties, this compares the text against
            ' Boolean.TrueString with =, so text that is not a boolean yields False instead of
            ' throwing.
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.OrganizarEntregaFiltraFechaEnvio.ToString(), Boolean.TrueString) = Boolean.TrueString
        End Get
    End Property

    Public Shared ReadOnly Property PreventaV2ImportaDescuentos() As Boolean
        Get
            ' Boolean.Parse accepts True or False in any letter case with surrounding white space,
            ' and throws FormatException for anything else, including an empty value.
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PreventaV2ImportaDescuentos.ToString(), Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property PreventaV2RespetaListaPreciosCliente() As Boolean
        Get
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.PreventaV2RespetaListaPreciosCliente.ToString(), Boolean.TrueString))
        End Get
    End Property

    Public Shared ReadOnly Property IncluirEsCambiableEsBonificable() As Boolean
        Get
            Return Boolean.Parse(New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.IncluirEsCambiableEsBonificable.ToString(), Boolean.FalseString))
        End Get
    End Property

    Public Shared ReadOnly Property RegistracionPagosTipoMovimiento() As String
        Get
            ' No conversion: the stored text is returned as is, with an empty fallback.
            Return New Brivitia.Reglas.Parametros().GetValorPD(Entidades.Parametro.Parametros.RegistracionPagosTipoMovimiento.ToString(), "")
        End Get
    End Property

    ''' <summary>
    ''' Every setting appears twice. The overload taking da builds Parametros over the given
    ''' DataAccess, so it can be called with one the caller already holds. The parameterless twin
    ''' only calls it with Nothing.
    ''' </summary>
    Public Class ParametrosSiMovil

        Public Shared ReadOnly Property CorreoMovil1(ByVal da As Datos.DataAccess) As String
            Get
                Return New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.CorreoMovil1.ToString(), "")
            End Get
        End Property
        Public Shared ReadOnly Property CorreoMovil1() As String
            Get
                ' Passes Nothing, so which data access is used is left to the Parametros
                ' constructor.
                Return CorreoMovil1(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property CorreoMovil2(ByVal da As Datos.DataAccess) As String
            Get
                Return New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.CorreoMovil2.ToString(), "")
            End Get
        End Property
        Public Shared ReadOnly Property CorreoMovil2() As String
            Get
                Return CorreoMovil2(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property CorreoMovil3(ByVal da As Datos.DataAccess) As String
            Get
                Return New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.CorreoMovil3.ToString(), "")
            End Get
        End Property
        Public Shared ReadOnly Property CorreoMovil3() As String
            Get
                Return CorreoMovil3(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property BusquedaClientes(ByVal da As Datos.DataAccess) As String
            Get
                ' Enum-like settings are stored and returned as member names, with the
                ' ModoTopPersonalizado name as fallback. Callers receive text, not an enum value,
                ' and must convert it themselves.
                Return New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.BusquedaClientes.ToString(), Entidades.GenerarArchivo.BusquedaClientes.ModoTopPersonalizado.ToString())
            End Get
        End Property
        Public Shared ReadOnly Property BusquedaClientes() As String
            Get
                Return BusquedaClientes(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property OrdenarProductos(ByVal da As Datos.DataAccess) As String
            Get
                ' Same scheme as BusquedaClientes: the fallback is the name of the Descripcion
                ' member, returned as text.
                Return New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.OrdenarProductos.ToString(), Entidades.GenerarArchivo.OrdenarProductos.Descripcion.ToString())
            End Get
        End Property
        Public Shared ReadOnly Property OrdenarProductos() As String
            Get
                Return OrdenarProductos(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property SolicitaCierrePedidos(ByVal da As Datos.DataAccess) As Boolean
            Get
                ' Boolean.Parse throws FormatException on text other than True or False. The
                ' fallback here is True, whereas four of the six boolean settings in this class
                ' fall back to False.
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.SolicitaCierrePedidos.ToString(), Boolean.TrueString))
            End Get
        End Property
        Public Shared ReadOnly Property SolicitaCierrePedidos() As Boolean
            Get
                Return SolicitaCierrePedidos(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property UsarFechaExportacion(ByVal da As Datos.DataAccess) As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.UsarFechaExportacion.ToString(), Boolean.FalseString))
            End Get
        End Property
        Public Shared ReadOnly Property UsarFechaExportacion() As Boolean
            Get
                Return UsarFechaExportacion(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property OcultarVentanasPorMail(ByVal da As Datos.DataAccess) As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.OcultarVentanasPorMail.ToString(), Boolean.FalseString))
            End Get
        End Property
        Public Shared ReadOnly Property OcultarVentanasPorMail() As Boolean
            Get
                Return OcultarVentanasPorMail(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property OcultarResumenPromedio(ByVal da As Datos.DataAccess) As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.OcultarResumenPromedio.ToString(), Boolean.FalseString))
            End Get
        End Property
        Public Shared ReadOnly Property OcultarResumenPromedio() As Boolean
            Get
                Return OcultarResumenPromedio(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property EnviaMailCliente(ByVal da As Datos.DataAccess) As Boolean
            Get
                ' EnviaMailCliente falls back to True and EnviaMailEmpresa to False, so with
                ' neither stored only the first reads as enabled.
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.EnviaMailCliente.ToString(), Boolean.TrueString))
            End Get
        End Property
        Public Shared ReadOnly Property EnviaMailCliente() As Boolean
            Get
                Return EnviaMailCliente(Nothing)
            End Get
        End Property

        Public Shared ReadOnly Property EnviaMailEmpresa(ByVal da As Datos.DataAccess) As Boolean
            Get
                Return Boolean.Parse(New Brivitia.Reglas.Parametros(da).GetValorPD(Entidades.Parametro.Parametros.EnviaMailEmpresa.ToString(), Boolean.FalseString))
            End Get
        End Property
        Public Shared ReadOnly Property EnviaMailEmpresa() As Boolean
            Get
                Return EnviaMailEmpresa(Nothing)
            End Get
        End Property
    End Class
End Class
