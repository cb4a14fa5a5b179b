' Reads the installments of a payment promise by handing each query to a
' Dominios.SqlServer.PromesasDePagosDetalles object built over this instance's DataAccess. Each
' public method opens the connection, delegates the query and closes the connection in a Finally
' block, whether the call returns or throws. Two private helpers copy DataRow columns onto
' PromesaDePago and PromesaDePagoDetalle objects. They parse the numeric and date text into typed
' values.
Imports Brivitia.Entidades
Imports Brivitia.Datos

Public Class PromesasDePagosDetalles
    Inherits Base


#Region "CRUD"
    Sub New()
        MyBase.New()
        NombreEntidad = "PromesasDePagosDetalles"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess instead of creating a new one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "PromesasDePagosDetalles"
        da = accesoDatos
    End Sub

#Region "Privados"
    ''' <summary>
    ''' A NULL in IdPromesaDePago, FechaCreacion, PrimerVencimiento, CantidadCuotas,
    ''' CantidadPeriodos or importeTotal throws a FormatException, because each is parsed from its
    ''' text. IdDato is set only when its text is non-empty.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.PromesaDePago, ByVal dr As DataRow)
        With o
            .IdPromesaDePago = Long.Parse(dr(Dominios.Entidades.PromesaDePago.Columnas.IdPromesaDePago.ToString()).ToString())
            .FechaCreacion = Date.Parse(dr(Dominios.Entidades.PromesaDePago.Columnas.FechaCreacion.ToString()).ToString())
            .IdUsuario = dr(Brivitia.Dominios.Entidades.PromesaDePago.Columnas.IdUsuario.ToString()).ToString()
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
    ''' FechaPago and IdAlerta are left untouched when their column is DBNull. importe, NumeroCuota
    ''' and FechaCuota must hold parseable text, or Parse throws.
    ''' </summary>
    Private Sub CargarUnoDetalle(ByVal o As Brivitia.Dominios.Entidades.PromesaDePagoDetalle, ByVal dr As DataRow)
        With o
            .Periodo = dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.Periodo.ToString()).ToString()
            .importe = Decimal.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.importe.ToString()).ToString())
            .NumeroCuota = Short.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.NumeroCuota.ToString()).ToString())
            .FechaCuota = Date.Parse(dr(Dominios.Entidades.PromesaDePagoDetalle.Columnas.FechaCuota.ToString()).ToString())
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
    ''' Keyed by a single idDato, whereas the AcuerdosDetalles version of this count takes account,
    ''' tax type and municipality.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorDato(ByVal idDato As Long) As Integer
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.PromesasDePagosDetalles(da)).cantidadCuotasPendientesPorDato(idDato)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' The bare Throw keeps the original stack trace, and Finally closes the connection on the way
    ''' out.
    ''' </summary>
    Public Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Long) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.PromesasDePagosDetalles(da)).GetFechaCuotasPendientes(idPromesaDePago)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Same open, delegate, close sequence as the other queries, with idPromesaDePago as the only
    ''' argument passed through.
    ''' </summary>
    Public Function GetCuotasPendientes(ByVal idPromesaDePago As Long) As DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.PromesasDePagosDetalles(da)).GetCuotasPendientes(idPromesaDePago)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
#End Region
End Class
