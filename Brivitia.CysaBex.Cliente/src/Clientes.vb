' Thin client-side facade over a single CysaBex.Reglas.Clientes instance that the constructor
' creates. Every member passes its arguments through in the same order and returns the rules'
' result, so all filtering, numbering and state changes happen in the rules layer. Callers that
' hold only a BaseCliente reference reach the five overridden members. The lookups, reports and
' ActualizarEstado are reachable only through the Clientes type.
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' All CRUD members are overridden. The type is written as Entidades.Cliente because, inside
''' namespace Brivitia.CysaBex.Cliente, a bare Cliente would bind to that namespace rather than the
''' imported entity class.
''' </summary>
Public Class Clientes
    Inherits BaseCliente

    ''' <summary>
    ''' Created once in the constructor and never reassigned, so every call on this instance goes to
    ''' the same rules object.
    ''' </summary>
    Private _reglas As CysaBex.Reglas.Clientes

    Public Sub New()
        _reglas = New CysaBex.Reglas.Clientes()
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException when the entity is not an Entidades.Cliente, so the
    ''' rules never see a wrong type. A Nothing argument passes through unchanged.
    ''' </summary>
    Public Overloads Overrides Sub Insertar(entidad As Entidad)
        _reglas.Insertar(DirectCast(entidad, Entidades.Cliente))
    End Sub

    Public Overloads Overrides Sub Actualizar(entidad As Entidad)
        _reglas.Actualizar(DirectCast(entidad, Entidades.Cliente))
    End Sub

    Public Overloads Overrides Sub Borrar(entidad As Entidad)
        _reglas.Borrar(DirectCast(entidad, Entidades.Cliente))
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    ''' <summary>
    ''' Wraps the rules' sequence in a new List, so the caller gets its own list object to add to or
    ''' remove from; a Nothing sequence makes the List constructor throw ArgumentNullException.
    ''' </summary>
    Public Function GetTodos() As List(Of Entidades.Cliente)
        Return New List(Of Entidades.Cliente)(_reglas.GetTodos)
    End Function

    ''' <summary>
    ''' Looks up by IdCliente, while GetUnoPorCodigo just below looks up by CodigoCliente. Both are
    ''' Long, so the compiler cannot catch a caller that passes one kind of number to the other
    ''' method.
    ''' </summary>
    Public Function GetUno(IdCliente As Long) As Entidades.Cliente
        Return _reglas.GetUno(IdCliente)
    End Function

    Public Function GetUnoPorCodigo(CodigoCliente As Long) As Entidades.Cliente
        Return _reglas.GetUnoPorCodigo(CodigoCliente)
    End Function

    ''' <summary>
    ''' BusquedaParcial defaults to True, so a caller that omits it gets the partial-search
    ''' behaviour. It must pass False explicitly to ask for the other mode.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumento(tipoDocumento As String, nroDocumento As Long, Optional BusquedaParcial As Boolean = True) As DataTable
        Return _reglas.GetFiltradoPorTipoYNroDocumento(tipoDocumento, nroDocumento, BusquedaParcial)
    End Function

    Public Function GetFiltradoPorCUIT(cuit As String, Optional BusquedaParcial As Boolean = True) As DataTable
        Return _reglas.GetFiltradoPorCUIT(cuit, BusquedaParcial)
    End Function

    ''' <summary>
    ''' Campo is a field name passed as a string and forwarded unchecked, so a misspelt name is
    ''' caught only by the rules layer or below.
    ''' </summary>
    Public Function GetCodigoMaximo(Campo As String) As Long
        Return _reglas.GetCodigoMaximo(Campo)
    End Function

    ''' <summary>
    ''' Takes the year as an argument, unlike Embarcaciones.GetCodigoMaximoAnual, which takes none.
    ''' </summary>
    Public Function GetCodigoMaximoAnual(Anio As Integer) As Long
        Return _reglas.GetCodigoMaximoAnual(Anio)
    End Function

    Public Function GetFiltradoPorNombre(nombre As String) As DataTable
        Return _reglas.GetFiltradoPorNombre(nombre)
    End Function

    Public Function GetFiltradoPorNombreEmbarcacion(nombre As String, idEmbarcacion As Long) As DataTable
        Return _reglas.GetFiltradoPorNombreEmbarcacion(nombre, idEmbarcacion)
    End Function

    Public Function GetFiltradoPorNombreTimonel(nombre As String) As DataTable
        Return _reglas.GetFiltradoPorNombreTimonel(nombre)
    End Function

    ''' <summary>
    ''' tipoLike defaults to True here and in GetFiltradoPorCodigoTimonel, but
    ''' GetFiltradoPorCodigoEmbarcacion has no such flag.
    ''' </summary>
    Public Function GetFiltradoPorCodigo(codigo As Long, Optional tipoLike As Boolean = True) As DataTable
        Return _reglas.GetFiltradoPorCodigo(codigo, tipoLike)
    End Function

    Public Function GetFiltradoPorCodigoEmbarcacion(codigo As Long, idEmbarcacion As Long) As DataTable
        Return _reglas.GetFiltradoPorCodigoEmbarcacion(codigo, idEmbarcacion)
    End Function

    Public Function GetFiltradoPorCodigoTimonel(codigo As Long, Optional tipoLike As Boolean = True) As DataTable
        Return _reglas.GetFiltradoPorCodigoTimonel(codigo, tipoLike)
    End Function

    Public Function GetClientesSinMandatoFirmado() As DataTable
        Return _reglas.GetClientesSinMandatoFirmado()
    End Function

    ''' <summary>
    ''' Both Periodo and tomaFoto go through unchanged; what taking a snapshot means is decided
    ''' entirely by the rules layer.
    ''' </summary>
    Public Function GetClientesInversionistas(Periodo As Integer, tomaFoto As Boolean) As DataTable
        Return _reglas.GetClientesInversionistas(Periodo, tomaFoto)
    End Function

    Public Function GetTodosLosClientesYEmbarcaciones(buscar As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.GetTodosLosClientesYEmbarcaciones(buscar)
    End Function

    Public Function GetClientesSinCamaAdquirida() As DataTable
        Return _reglas.GetClientesSinCamaAdquirida()
    End Function

    ''' <summary>
    ''' Estado is a free string, so the allowed values are enforced, if at all, by the rules layer.
    ''' </summary>
    Public Sub ActualizarEstado(IdCliente As Long, Estado As String)
        _reglas.ActualizarEstado(IdCliente, Estado)
    End Sub

    Public Function getCamasAsignadasPorCliente(IdCliente As Long) As Integer
        Return _reglas.getCamasAsignadasPorCliente(IdCliente)
    End Function

    Public Function GetClientesSinAccionAdquirida() As DataTable
        Return _reglas.GetClientesSinAccionAdquirida()
    End Function

    Public Function GetClientesConDiferenciaEnSaldoAcciones() As DataTable
        Return _reglas.GetClientesConDiferenciaEnSaldoAcciones()
    End Function

    Public Function GetClientesVencimientoCarnet() As DataTable
        Return _reglas.GetClientesVencimientoCarnet()
    End Function

End Class
