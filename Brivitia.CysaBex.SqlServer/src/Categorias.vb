Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' SQL of the client categories of CysaBex (table Categorias): what each one pays, may hold and
''' asks for.
''' </summary>
Public Class Categorias
    Inherits Comunes

    ''' <summary>
    ''' Shared column list for every statement in this class. Categorias_I derives its parameter
    ''' names from it and Categorias_U skips its first entry, so IdCategoria must stay first. Every
    ''' name here needs a matching "@" pair in Valores. Buscar also accepts only names that appear
    ''' in this list.
    ''' </summary>
    Private Const Columnas As String = "IdCategoria, NombreCategoria, FirmaMandato, AdquiereAcciones, AdquiereCamas, PideConyuge, TPFisicaDatosAdicionales, PideEmbarcacion," &
                                       " PagaExpensas, PagaAlquiler, ImporteGastosAdmin, IdCaja, DescuentoRecargo, IdTipoComprobante, IdCategoriaInversionista, IdCuenta, IdInteres," &
                                       " IdCuentaSecundaria, PerteneceAlComplejo, LimiteMesesDeudaBotado, NivelAutorizacion"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Builds the flat array that EjecutarConParametros receives. Each parameter name is followed
    ''' by its value, in the same order as Columnas, giving 21 pairs for the 21 columns.
    ''' Categorias_I and Categorias_U share it, so both statements always bind the same values.
    ''' </summary>
    Private Shared Function Valores(ByVal idCategoria As Integer, ByVal nombreCategoria As String, ByVal firmaMandato As Boolean, ByVal adquiereAcciones As String,
                                    ByVal adquiereCamas As String, ByVal pideConyuge As Boolean, ByVal tpFisicaDatosAdicionales As Boolean, ByVal pideEmbarcacion As String,
                                    ByVal pagaExpensas As Boolean, ByVal pagaAlquiler As Boolean, ByVal importeGastosAdmin As Decimal, ByVal idCaja As Integer,
                                    ByVal descuentoRecargo As Decimal, ByVal idTipoComprobante As String, ByVal idCategoriaInversionista As Integer?, ByVal idCuenta As Long,
                                    ByVal idInteres As Integer, ByVal idCuentaSecundaria As Long, ByVal perteneceAlComplejo As Boolean, ByVal limiteMesesDeudaBotado As Integer?,
                                    ByVal nivelAutorizacion As Integer) As Object()
        ' A zero idCaja, idCuenta, idInteres or idCuentaSecundaria, and an empty or Nothing
        ' idTipoComprobante, are sent as Nothing rather than as 0 or "". The two nullable integers
        ' pass through unchanged, so an empty Integer? also arrives as Nothing.
        Return New Object() {"@IdCategoria", idCategoria, "@NombreCategoria", nombreCategoria, "@FirmaMandato", firmaMandato, "@AdquiereAcciones", adquiereAcciones,
                             "@AdquiereCamas", adquiereCamas, "@PideConyuge", pideConyuge, "@TPFisicaDatosAdicionales", tpFisicaDatosAdicionales, "@PideEmbarcacion", pideEmbarcacion,
                             "@PagaExpensas", pagaExpensas, "@PagaAlquiler", pagaAlquiler, "@ImporteGastosAdmin", importeGastosAdmin, "@IdCaja", If(idCaja = 0, Nothing, CObj(idCaja)),
                             "@DescuentoRecargo", descuentoRecargo, "@IdTipoComprobante", If(String.IsNullOrEmpty(idTipoComprobante), Nothing, idTipoComprobante),
                             "@IdCategoriaInversionista", idCategoriaInversionista, "@IdCuenta", If(idCuenta = 0, Nothing, CObj(idCuenta)), "@IdInteres", If(idInteres = 0, Nothing, CObj(idInteres)),
                             "@IdCuentaSecundaria", If(idCuentaSecundaria = 0, Nothing, CObj(idCuentaSecundaria)), "@PerteneceAlComplejo", perteneceAlComplejo,
                             "@LimiteMesesDeudaBotado", limiteMesesDeudaBotado, "@NivelAutorizacion", nivelAutorizacion}
    End Function

    Public Sub Categorias_I(ByVal idCategoria As Integer, ByVal nombreCategoria As String, ByVal firmaMandato As Boolean, ByVal adquiereAcciones As String,
                            ByVal adquiereCamas As String, ByVal pideConyuge As Boolean, ByVal tpFisicaDatosAdicionales As Boolean, ByVal pideEmbarcacion As String,
                            ByVal pagaExpensas As Boolean, ByVal pagaAlquiler As Boolean, ByVal importeGastosAdmin As Decimal, ByVal idCaja As Integer,
                            ByVal descuentoRecargo As Decimal, ByVal idTipoComprobante As String, ByVal idCategoriaInversionista As Integer?, ByVal idCuenta As Long,
                            ByVal idInteres As Integer, ByVal idCuentaSecundaria As Long, ByVal perteneceAlComplejo As Boolean, ByVal limiteMesesDeudaBotado As Integer?,
                            ByVal nivelAutorizacion As Integer)
        ' The VALUES list is rebuilt from Columnas. Splitting on commas leaves a leading space on
        ' most names, which Trim removes, so " NombreCategoria" becomes "@NombreCategoria". This
        ' yields 21 placeholders that match the 21 names from Valores. IdCategoria is inserted as
        ' supplied by the caller.
        EjecutarConParametros(_da, "INSERT INTO Categorias (" & Columnas & ") VALUES (" & String.Join(", ", Columnas.Split(","c).Select(Function(c) "@" & c.Trim())) & ")",
                              Valores(idCategoria, nombreCategoria, firmaMandato, adquiereAcciones, adquiereCamas, pideConyuge, tpFisicaDatosAdicionales, pideEmbarcacion, pagaExpensas,
                                      pagaAlquiler, importeGastosAdmin, idCaja, descuentoRecargo, idTipoComprobante, idCategoriaInversionista, idCuenta, idInteres, idCuentaSecundaria,
                                      perteneceAlComplejo, limiteMesesDeudaBotado, nivelAutorizacion))
    End Sub

    Public Sub Categorias_U(ByVal idCategoria As Integer, ByVal nombreCategoria As String, ByVal firmaMandato As Boolean, ByVal adquiereAcciones As String,
                            ByVal adquiereCamas As String, ByVal pideConyuge As Boolean, ByVal tpFisicaDatosAdicionales As Boolean, ByVal pideEmbarcacion As String,
                            ByVal pagaExpensas As Boolean, ByVal pagaAlquiler As Boolean, ByVal importeGastosAdmin As Decimal, ByVal idCaja As Integer,
                            ByVal descuentoRecargo As Decimal, ByVal idTipoComprobante As String, ByVal idCategoriaInversionista As Integer?, ByVal idCuenta As Long,
                            ByVal idInteres As Integer, ByVal idCuentaSecundaria As Long, ByVal perteneceAlComplejo As Boolean, ByVal limiteMesesDeudaBotado As Integer?,
                            ByVal nivelAutorizacion As Integer)
        ' Skip(1) drops IdCategoria, so the SET clause holds the other 20 columns, as in
        ' "NombreCategoria = @NombreCategoria, FirmaMandato = @FirmaMandato, ...". @IdCategoria
        ' from Valores is used only by the WHERE clause. The key is therefore never changed here,
        ' and an id with no row updates nothing.
        EjecutarConParametros(_da, "UPDATE Categorias SET " & String.Join(", ", Columnas.Split(","c).Skip(1).Select(Function(c) c.Trim() & " = @" & c.Trim())) & " WHERE IdCategoria = @IdCategoria",
                              Valores(idCategoria, nombreCategoria, firmaMandato, adquiereAcciones, adquiereCamas, pideConyuge, tpFisicaDatosAdicionales, pideEmbarcacion, pagaExpensas,
                                      pagaAlquiler, importeGastosAdmin, idCaja, descuentoRecargo, idTipoComprobante, idCategoriaInversionista, idCuenta, idInteres, idCuentaSecundaria,
                                      perteneceAlComplejo, limiteMesesDeudaBotado, nivelAutorizacion))
    End Sub

    ''' <summary>
    ''' Deletes by key with a single name/value pair.
    ''' </summary>
    Public Sub Categorias_D(ByVal idCategoria As Integer)
        EjecutarConParametros(_da, "DELETE FROM Categorias WHERE IdCategoria = @IdCategoria", "@IdCategoria", idCategoria)
    End Sub

    ''' <summary>
    ''' SELECT head with no WHERE or ORDER BY. Buscar passes it as a delegate to the base class,
    ''' which adds the filter.
    ''' </summary>
    Private Shared Sub SelectTexto(ByVal stb As StringBuilder)
        stb.AppendLine("SELECT " & Columnas & " FROM Categorias")
    End Sub

    ''' <summary>
    ''' Every category ordered by name. It takes no input, so no parameters are bound.
    ''' </summary>
    Public Function Categorias_GA() As DataTable
        Return GetDataTable("SELECT " & Columnas & " FROM Categorias ORDER BY NombreCategoria")
    End Function

    ''' <summary>
    ''' Returns the rows whose IdCategoria equals the argument, or an empty table when none match.
    ''' </summary>
    Public Function Categorias_G1(ByVal idCategoria As Integer) As DataTable
        Return ConsultarConParametros(_da, "SELECT " & Columnas & " FROM Categorias WHERE IdCategoria = @IdCategoria", "@IdCategoria", idCategoria)
    End Function

    ''' <summary>
    ''' Plain equality on NombreCategoria, not a pattern match, so part of a name finds nothing.
    ''' </summary>
    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Return ConsultarConParametros(_da, "SELECT " & Columnas & " FROM Categorias WHERE NombreCategoria = @nombre", "@nombre", nombre)
    End Function

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' Only names listed in Columnas are accepted. They are compared after trimming and
        ' ignoring case, so "nombrecategoria" passes. Any other text, such as an expression or a
        ' column outside the list, throws ArgumentException before the search runs.
        If Not Columnas.Split(","c).Any(Function(c) String.Equals(c.Trim(), columna, StringComparison.OrdinalIgnoreCase)) Then
            Throw New ArgumentException("Columna de búsqueda no válida: " & columna)
        End If
        ' Hands the validated column, the value and SelectTexto to the base Buscar overload, with
        ' Nothing as the last argument.
        Return Buscar(columna, valor, AddressOf SelectTexto, Nothing)
    End Function

End Class
