' Provides read-only queries over the installment detail of payment agreements on fines: the count
' of pending installments, pending installment dates, the installments of an agreement, and an
' export by date range. Each public function follows the same path. It opens the connection held
' in da, builds a new Dominios.SqlServer.AcuerdosMultasDetalles DAO on that same da, returns the
' DAO's result and closes the connection in Finally. No state is kept between calls other than the
' shared da.
Imports Brivitia.Entidades
Imports Brivitia.Datos
Imports Ent = Brivitia.Entidades
Imports Brivitia.Dominios.Entidades

Public Class AcuerdosMultasDetalle
    Inherits Base

    ''' <summary>
    ''' Builds its own DataAccess, so this instance opens and closes its connection without
    ''' depending on any other rule object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "AcuerdosMultasDetalle"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess. Each method below calls OpenConection and CloseConection on
    ''' that same shared object.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "AcuerdosMultasDetalle"
        da = accesoDatos
    End Sub

    Private Sub generarGestionPorCuota(ByVal en As PromesaDePago)
        
    End Sub

    Private Sub CargarUno(ByVal o As PromesaDePago, ByVal dr As DataRow)

        With o
            .IdPromesaDePago = Int64.Parse(dr(PromesaDePago.Columnas.IdPromesaDePago.ToString()).ToString())
            .FechaCreacion = DateTime.Parse(dr(PromesaDePago.Columnas.FechaCreacion.ToString()).ToString())
            .IdUsuario = dr(PromesaDePago.Columnas.IdUsuario.ToString()).ToString()
            .IdDato = Int64.Parse(dr(PromesaDePago.Columnas.IdDato.ToString()).ToString())
            .PatenteVehiculo = dr(PromesaDePago.Columnas.PatenteVehiculo.ToString()).ToString()
            .Estado = dr(PromesaDePago.Columnas.Estado.ToString()).ToString()
            .CantidadCuotas = Int16.Parse(dr(PromesaDePago.Columnas.CantidadCuotas.ToString()).ToString())
            .CantidadPeriodos = Int16.Parse(dr(PromesaDePago.Columnas.CantidadPeriodos.ToString()).ToString())
            .FormaVencimiento = dr(PromesaDePago.Columnas.FormaVencimiento.ToString()).ToString()
            .importeTotal = Decimal.Parse(dr(PromesaDePago.Columnas.importeTotal.ToString()).ToString())
            .TipoPromesa = dr(PromesaDePago.Columnas.TipoPromesa.ToString()).ToString()
            .PrimerVencimiento = DateTime.Parse(dr(PromesaDePago.Columnas.PrimerVencimiento.ToString()).ToString())
        End With
    End Sub

    Private Sub CargarUnoDetalle(ByVal o As PromesaDePagoDetalle, ByVal dr As DataRow)

        With o
            .Periodo = dr(PromesaDePagoDetalle.Columnas.Periodo.ToString()).ToString()
            .importe = Decimal.Parse(dr(PromesaDePagoDetalle.Columnas.Importe.ToString()).ToString())
            .NumeroCuota = Int16.Parse(dr(PromesaDePagoDetalle.Columnas.NumeroCuota.ToString()).ToString())
            .FechaCuota = DateTime.Parse(dr(PromesaDePagoDetalle.Columnas.FechaCuota.ToString()).ToString())
            If Not IsDBNull(dr(PromesaDePagoDetalle.Columnas.FechaPago.ToString())) Then
                .FechaPago = DateTime.Parse(dr(PromesaDePagoDetalle.Columnas.FechaPago.ToString()).ToString())
            End If

            .IdUsuario = dr(PromesaDePagoDetalle.Columnas.IdUsuario.ToString()).ToString()

            If Not IsDBNull(dr(PromesaDePagoDetalle.Columnas.IdAlerta.ToString())) Then
                .IdAlerta = Int64.Parse(dr(PromesaDePagoDetalle.Columnas.IdAlerta.ToString()).ToString())
            End If

        End With
    End Sub

    ''' <summary>
    ''' The Return sits inside Try, so the DAO's count is obtained first and only then does Finally
    ''' close the connection.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorDato(ByVal IdMulta As Integer) As Integer

        Try
            da.OpenConection()

            ' A new DAO is built for each call on the current da, so it carries no state from one
            ' call to the next.
            Return New Dominios.SqlServer.AcuerdosMultasDetalles(da).cantidadCuotasPendientesPorDato(IdMulta)

        Catch ex As Exception
            ' A bare Throw rethrows the same exception with its original stack trace, after which
            ' Finally still closes the connection.
            Throw

        Finally
            da.CloseConection()

        End Try
    End Function

    ''' <summary>
    ''' Follows the same open, delegate and close pattern as cantidadCuotasPendientesPorDato. The
    ''' DataTable is obtained inside Try, before Finally closes the connection.
    ''' </summary>
    Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer) As DataTable
        Try
            da.OpenConection()
            Return New Dominios.SqlServer.AcuerdosMultasDetalles(da).GetFechaCuotasPendientes(idPromesaDePago, IdMulta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' NumeroCuota is passed to the DAO unchanged, together with the agreement and fine ids. This
    ''' layer applies no check to it.
    ''' </summary>
    Function GetCuotasPendientes(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer, ByVal NumeroCuota As Integer) As DataTable
        Try
            da.OpenConection()
            Return New Dominios.SqlServer.AcuerdosMultasDetalles(da).GetCuotasPendientes(idPromesaDePago, IdMulta, NumeroCuota)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Returns the DAO's table of installments for the given agreement and fine, under the same
    ''' connection handling as the other queries.
    ''' </summary>
    Function GetCuotas(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer) As DataTable
        Try
            da.OpenConection()
            Return New Dominios.SqlServer.AcuerdosMultasDetalles(da).GetCuotas(idPromesaDePago, IdMulta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Titular and both dates go to the DAO as given. Nothing here checks their order, so a
    ''' FechaDesde later than FechaHasta reaches the query unchanged.
    ''' </summary>
    Function GetAcuerdosExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdMulta As Integer, ByVal Titular As String) As DataTable
        Try
            da.OpenConection()
            Return New Dominios.SqlServer.AcuerdosMultasDetalles(da).GetAcuerdosExportacion(FechaDesde, FechaHasta, IdMulta, Titular)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
End Class
