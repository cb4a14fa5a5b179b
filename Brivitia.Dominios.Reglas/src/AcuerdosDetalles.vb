' Answers queries about agreement installments, filtered by account, tax type and municipality.
' Each query goes to a Dominios.SqlServer.AcuerdosDetalles object built over this instance's
' DataAccess. Every public method opens the connection, delegates the query and closes the
' connection in a Finally block, so the connection is released whether the call returns or throws.
' Two private helpers copy DataRow columns onto PromesaDePago and PromesaDePagoDetalle objects.
' They turn the column text into typed values with Parse.
Imports Brivitia.Entidades
Imports Brivitia.Datos

Public Class AcuerdosDetalles
    Inherits Base


#Region "CRUD"
    ''' <summary>
    ''' The public constructor gives the instance its own new DataAccess.
    ''' </summary>
    Sub New()
        MyBase.New()
        NombreEntidad = "AcuerdosDetalle"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess instead of creating one, so every query here goes through the
    ''' caller's connection object.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "AcuerdosDetalle"
        da = accesoDatos
    End Sub

#Region "Privados"
    'Busqueda
    Private Sub generarGestionPorCuota(ByVal en As Brivitia.Dominios.Entidades.PromesaDePago)
    End Sub
    ''' <summary>
    ''' Reads each column by the name of its Columnas enum member. Numeric and date values are
    ''' parsed from their text, so a DBNull, which renders as an empty string, or an unexpected
    ''' format throws a FormatException. Date parsing follows the current culture.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.PromesaDePago, ByVal dr As DataRow)
        With o
            .IdPromesaDePago = Long.Parse(dr(Dominios.Entidades.PromesaDePago.Columnas.IdPromesaDePago.ToString()).ToString())
            .FechaCreacion = Date.Parse(dr(Dominios.Entidades.PromesaDePago.Columnas.FechaCreacion.ToString()).ToString())
            .IdUsuario = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.IdUsuario.ToString()).ToString()
            ' IdDato is assigned only when the column text is non-empty, so a NULL leaves whatever
            ' value the object already held.
            If dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.IdDato.ToString()).ToString() <> "" Then
                .IdDato = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.IdDato.ToString()).ToString()
            End If

            .PatenteVehiculo = dr(Dominios.Entidades.PromesaDePago.Columnas.PatenteVehiculo.ToString()).ToString()
            .Estado = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.Estado.ToString()).ToString()
            .CantidadCuotas = Short.Parse(dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.CantidadCuotas.ToString()).ToString())
            .CantidadPeriodos = Short.Parse(dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.CantidadPeriodos.ToString()).ToString())
            .FormaVencimiento = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.FormaVencimiento.ToString()).ToString()
            .importeTotal = Decimal.Parse(dr(Dominios.Entidades.PromesaDePago.Columnas.importeTotal.ToString()).ToString())
            .TipoPromesa = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.TipoPromesa.ToString()).ToString()
            .PrimerVencimiento = Date.Parse(dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.PrimerVencimiento.ToString()).ToString())
        End With


    End Sub


    ''' <summary>
    ''' Periodo and IdUsuario are copied as text, while importe, NumeroCuota and FechaCuota must
    ''' hold parseable values.
    ''' </summary>
    Private Sub CargarUnoDetalle(ByVal o As Brivitia.Dominios.Entidades.PromesaDePagoDetalle, ByVal dr As DataRow)
        With o
            .Periodo = dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.Periodo.ToString()).ToString()
            .importe = Decimal.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.importe.ToString()).ToString())
            .NumeroCuota = Short.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.NumeroCuota.ToString()).ToString())
            .FechaCuota = Date.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.FechaCuota.ToString()).ToString())
            ' FechaPago and IdAlerta are optional: a DBNull skips the assignment instead of
            ' failing inside Parse.
            If Not IsDBNull(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.FechaPago.ToString())) Then
                .FechaPago = Date.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.FechaPago.ToString()).ToString())
            End If
            .IdUsuario = dr(Brivitia.Dominios.Entidades.PromesaDePagoDetalle.Columnas.IdUsuario.ToString()).ToString()
            If Not IsDBNull(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.IdAlerta.ToString())) Then
                .IdAlerta = Long.Parse(dr(Brivitia.Dominios.Entidades.PromesaDePagoDetalle.Columnas.IdAlerta.ToString()).ToString())
            End If

        End With
    End Sub

#End Region

    ''' <summary>
    ''' The connection is opened before the data-layer object is built, because that object works
    ''' over the same da. The bare Throw rethrows with the original stack trace, and Finally closes
    ''' the connection after the return value is computed.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorDato(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Integer
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.AcuerdosDetalles(da)).cantidadCuotasPendientesPorDato(cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Long, ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.AcuerdosDetalles(da)).GetFechaCuotasPendientes(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Same open, delegate, close sequence. NumeroCuota is passed unchanged to the data layer along
    ''' with the agreement and account keys.
    ''' </summary>
    Public Function GetCuotasPendientes(ByVal idPromesaDePago As Long, ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal NumeroCuota As Integer) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.AcuerdosDetalles(da)).GetCuotasPendientes(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio, NumeroCuota)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetCuotas(ByVal idPromesaDePago As Long, ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.AcuerdosDetalles(da)).GetCuotas(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' No validation happens here, so a FechaDesde later than FechaHasta reaches the query exactly
    ''' as given.
    ''' </summary>
    Public Function GetAcuerdosExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Cuenta As Long, ByVal Titular As String) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.AcuerdosDetalles(da)).GetAcuerdosExportacion(FechaDesde, FechaHasta, IdTipoImpuesto, IdMunicipio, Cuenta, Titular)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region
End Class
