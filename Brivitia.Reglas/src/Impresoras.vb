Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The printers of each branch and PC, and the issuing point each type of voucher is printed on.
''' </summary>
Public Class Impresoras
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Impresoras"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' The printer of the branch and PC for the voucher type; a PC without its own row takes the
    ''' branch's row without a PC. Without either, the voucher type cannot be issued there.
    ''' </summary>
    Public Function GetPorSucursalPCTipoComprobante(ByVal idSucursal As Integer, ByVal nombrePC As String, ByVal idTipoComprobante As String) As Impresora
        Return EjecutaConConexion(Function() CargaEntidad(Of Impresora)(
            SqlServer.ConsultarConParametros(da, "SELECT * FROM Impresoras WHERE IdSucursal = @suc AND IdTipoComprobante = @tipo AND (NombrePC = @pc OR NombrePC IS NULL OR NombrePC = '')" &
                                                 " ORDER BY CASE WHEN NombrePC = @pc THEN 0 ELSE 1 END", "@suc", idSucursal, "@tipo", idTipoComprobante, "@pc", nombrePC),
            AddressOf TablaSimple(Of Impresora).Cargar, Function() New Impresora, AccionesSiNoExisteRegistro.Excepcion,
            Function() String.Format("No hay impresora del comprobante {0} en la sucursal {1} ni en el equipo {2}.", idTipoComprobante, idSucursal, nombrePC)))
    End Function

End Class
