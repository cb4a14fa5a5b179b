Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Parámetros del sistema. Las claves no distinguen mayúsculas; los valores son texto.
''' </summary>
Public Class Parametros
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Parametros"
        da = If(accesoDatos, New DataAccess)
    End Sub

    ''' <summary>
    ''' El valor del parámetro, o una cadena vacía si no existe.
    ''' </summary>
    Public Function GetValor(ByVal idParametro As String) As String
        Return GetValorPD(idParametro, String.Empty)
    End Function

    ''' <summary>
    ''' El valor del parámetro, o porDefecto si no existe.
    ''' </summary>
    Public Function GetValorPD(ByVal idParametro As String, ByVal porDefecto As String) As String
        Dim dt As DataTable = EjecutaConConexion(Function() New SqlServer.Parametros(da).Parametros_G1(idParametro))
        If dt.Rows.Count = 0 Then Return porDefecto
        Return dt.Rows(0)("ValorParametro").ToString()
    End Function

    ''' <summary>
    ''' Graba el valor; si el parámetro no existe lo crea para la empresa de la sucursal actual.
    ''' </summary>
    Public Sub SetValor(ByVal idParametro As String, ByVal valor As String)
        SetValor(0, idParametro, valor, Nothing)
    End Sub

    ''' <summary>
    ''' Graba el valor del parámetro de la empresa (0: de todas); si no existe lo crea con la descripción.
    ''' </summary>
    Public Sub SetValor(ByVal idEmpresa As Integer, ByVal idParametro As String, ByVal valor As String, ByVal descripcion As String)
        EjecutaConTransaccion(
            Sub()
                Dim sql As New SqlServer.Parametros(da)
                If sql.Parametros_U(idEmpresa, idParametro, valor, Nothing, NothingSiVacio(descripcion)) = 0 Then
                    sql.Parametros_I(EmpresaOActual(idEmpresa), idParametro, valor, Nothing, descripcion)
                End If
            End Sub)
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        Dim p As Parametro = CType(entidad, Parametro)
        EjecutaConTransaccion(Sub() Call New SqlServer.Parametros(da).Parametros_I(EmpresaOActual(p.IdEmpresa), p.IdParametro, p.ValorParametro, p.CategoriaParametro, p.DescripcionParametro))
    End Sub

    ''' <summary>
    ''' Graba el parámetro; si no existe lo crea para la empresa dada (0: la de la sucursal actual).
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        Dim p As Parametro = CType(entidad, Parametro)
        EjecutaConTransaccion(
            Sub()
                Dim sql As New SqlServer.Parametros(da)
                If sql.Parametros_U(p.IdEmpresa, p.IdParametro, p.ValorParametro, p.CategoriaParametro, p.DescripcionParametro) = 0 Then
                    sql.Parametros_I(EmpresaOActual(p.IdEmpresa), p.IdParametro, p.ValorParametro, p.CategoriaParametro, p.DescripcionParametro)
                End If
            End Sub)
    End Sub

    ''' <summary>
    ''' La empresa dada o, si es 0, la de la sucursal del usuario actual (1 sin usuario).
    ''' </summary>
    Private Shared Function EmpresaOActual(ByVal idEmpresa As Integer) As Integer
        If idEmpresa <> 0 Then Return idEmpresa
        If Usuario.Actual IsNot Nothing AndAlso Usuario.Actual.Sucursal IsNot Nothing AndAlso Usuario.Actual.Sucursal.IdEmpresa <> 0 Then
            Return Usuario.Actual.Sucursal.IdEmpresa
        End If
        Return 1
    End Function

    Private Shared Function NothingSiVacio(ByVal texto As String) As String
        Return If(String.IsNullOrEmpty(texto), Nothing, texto)
    End Function

End Class
