Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades

''' <summary>
''' Activities the members can take part in, with the ledger accounts of their charges.
''' </summary>
Public Class ActividadesSocios
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Creates its own DataAccess; the other constructor lets a caller pass in an existing one.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ActividadesSocios"
        Me.da = accesoDatos
    End Sub

    ''' <summary>
    ''' A missing account becomes 0. GetUno turns 0 or a null id back into Nothing, so an activity
    ''' saved without a secondary account reads back with CuentaSecundaria still Nothing.
    ''' </summary>
    Private Shared Function IdCuenta(ByVal cuenta As Brivitia.Entidades.ContabilidadCuenta) As Long
        Return If(cuenta Is Nothing, 0, cuenta.IdCuenta)
    End Function

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As ActividadSocio = CType(entidad, ActividadSocio)
        ' IdActividad is not generated here. The caller must set it before inserting, and the
        ' write runs inside EjecutaConTransaccion.
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_I(o.IdActividad, o.NombreActividad, IdCuenta(o.Cuenta), IdCuenta(o.CuentaSecundaria)))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As ActividadSocio = CType(entidad, ActividadSocio)
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_U(o.IdActividad, o.NombreActividad, IdCuenta(o.Cuenta), IdCuenta(o.CuentaSecundaria)))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim o As ActividadSocio = CType(entidad, ActividadSocio)
        ' Only the id identifies the row to delete; the other fields are ignored.
        EjecutaConTransaccion(Sub() Call New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_D(o.IdActividad))
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        ' Valor is sent as text through ToString whatever its type, so it must not be Nothing.
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.ActividadesSocios(da).Buscar(entidad.Columna, entidad.Valor.ToString))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_GA())
    End Function

    ''' <summary>The activity with its accounts; an unknown id throws.</summary>
    Public Function GetUno(ByVal idActividad As Integer) As ActividadSocio
        ' CargaEntidad takes the row, a fill routine, a factory for the new ActividadSocio, the
        ' action for a missing row and the message text; Excepcion makes an unknown id throw with
        ' that message.
        Return EjecutaConConexion(Function() CargaEntidad(Of ActividadSocio)(New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_G1(idActividad),
                                            Sub(o, dr)
                                                o.IdActividad = CInt(dr(ActividadSocio.Columnas.IdActividad.ToString))
                                                o.NombreActividad = dr(ActividadSocio.Columnas.NombreActividad.ToString).ToString
                                                ' AndAlso checks for DBNull before CLng runs, so a
                                                ' null id is never converted. An IdCuenta of 0
                                                ' counts as no account and leaves Cuenta as Nothing.
                                                If Not IsDBNull(dr(ActividadSocio.Columnas.IdCuenta.ToString)) AndAlso CLng(dr(ActividadSocio.Columnas.IdCuenta.ToString)) <> 0 Then
                                                    o.Cuenta = New Brivitia.Entidades.ContabilidadCuenta With {.IdCuenta = CLng(dr(ActividadSocio.Columnas.IdCuenta.ToString)),
                                                                                                                .NombreCuenta = dr(ActividadSocio.Columnas.NombreCuenta.ToString).ToString}
                                                End If
                                                ' Same rule for the secondary account. For example,
                                                ' IdCuentaSecundaria 0 leaves CuentaSecundaria as
                                                ' Nothing even when the name column has text.
                                                If Not IsDBNull(dr(ActividadSocio.Columnas.IdCuentaSecundaria.ToString)) AndAlso CLng(dr(ActividadSocio.Columnas.IdCuentaSecundaria.ToString)) <> 0 Then
                                                    o.CuentaSecundaria = New Brivitia.Entidades.ContabilidadCuenta With {.IdCuenta = CLng(dr(ActividadSocio.Columnas.IdCuentaSecundaria.ToString)),
                                                                                                                         .NombreCuenta = dr(ActividadSocio.Columnas.NombreCuentaSecundaria.ToString).ToString}
                                                End If
                                            End Sub, Function() New ActividadSocio, AccionesSiNoExisteRegistro.Excepcion,
                                            Function() String.Format("No existe la Actividad con Id {0}", idActividad)))
    End Function

    Public Function GetIdMaximo() As Integer
        ' Returns the highest stored IdActividad as the data layer reports it.
        Return EjecutaConConexion(Function() New Brivitia.SiClub.SqlServer.ActividadesSocios(da).ActividadesSocios_GetIdMaximo())
    End Function

End Class
