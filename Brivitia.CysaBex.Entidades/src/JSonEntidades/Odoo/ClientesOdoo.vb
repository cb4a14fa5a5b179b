' Defines the plain classes for a remote service's JSON response. ResultOdoo carries a status
' code, a message and a data block. That block holds partners as ClientesOdoo and products as
' EmbarcacionesOdoo. Clients carry their balance and a list of debt detail lines. Vessels keep
' their attributes as name/value string pairs, and BuscarCaracteristica converts them to typed
' values on request.
Imports System.Xml.Serialization
Imports System.Linq

Namespace JSonEntidades.Odoo
    Public Class ClientesOdoo
        ''' <summary>
        ''' Id de Odoo
        ''' </summary>
        Public Property id As Integer
        Public property nombre As String
        ''' <summary>
        ''' email and telefono are lists, so one client may bring several addresses and numbers.
        ''' </summary>
        Public Property email As List(Of String)
        Public property embarcacion As String
        Public property titularidad As String
        Public property saldo As Decimal
        Public property direccion As String
        Public Property telefono As List(Of String)
        Public property identificacion As String
        Public property cuit As String
        Public Property dni As String
        Public Property responsabilidad As String
        Public Property estadoCivil As String
        Public Property codigoPostal As String
        Public Property detalleSaldo As List(Of DetalleDeudaOdoo)
        Public Property tipoSocio As String
        ''' <summary>
        ''' This field, like fecha in the debt lines, stays a string, and no date parsing happens in
        ''' these classes.
        ''' </summary>
        Public Property ultimaActualizacion As String
    End Class

    Public Class DetalleDeudaOdoo
        Public Property id As Integer
        Public Property numero As String
        Public Property fecha As String
        Public Property concepto As String
        Public Property total As Decimal
        Public Property clienteId As Integer
        Public Property clienteNombre As String
        Public Property accessUrl As String

    End Class

    Public Class EmbarcacionesOdoo
        ''' <summary>
        ''' Id de Odoo
        ''' </summary>
        Public Property id As Integer
        Public Property nombre As String
        Public Property caracteristicas As List(Of EmbarcacionesOdooCarasteristicas)

        ''' <summary>
        ''' Takes the first characteristic whose name equals the argument and converts its text with
        ''' Convert.ChangeType, which uses the current culture. For example, valor "12.5" asked as
        ''' Decimal gives 12.5 under a culture with a dot decimal separator. When no characteristic
        ''' matches, it returns valorPorDefecto. If caracteristicas is Nothing, FirstOrDefault
        ''' throws ArgumentNullException.
        ''' </summary>
        Public Function BuscarCaracteristica(Of T)(nombre As String, valorPorDefecto As T) As T
            Dim caracteristica = Me.caracteristicas.FirstOrDefault(Function(c) c.nombre = nombre)
            If caracteristica IsNot Nothing Then
                Try
                    Return CType(Convert.ChangeType(caracteristica.valor, GetType(T)), T)
                Catch ex As Exception
                    ' Rewraps the failure so the message shows the name and raw value, as in "name
                    ' = text: reason", and keeps the original as the inner exception. A Nothing
                    ' valor requested as a value type fails here too.
                    Throw New Exception(String.Format("{0} = {1}: {2}", nombre, caracteristica.valor, ex.Message), ex)
                End Try
            End If
            Return valorPorDefecto
        End Function
    End Class

    Public Class EmbarcacionesOdooCarasteristicas
        Public Property nombre As String
        Public property valor As String
    End Class

    Public Class ResultOdoo
        Public property code As Integer
        Public Property message As String
        Public Property data As ResultClientesOdoo
    End Class

    Public Class ResultClientesOdoo
        Public Property partners As List(Of ClientesOdoo)
        Public Property products As List(Of EmbarcacionesOdoo)
    End Class
End Namespace
