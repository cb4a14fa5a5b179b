''' <summary>
''' A customer of the shared Clientes table. The verticals keep their own copies of its fields
''' (members, owners); this holds what they share.
''' </summary>
<Serializable()>
Public Class Cliente
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property CodigoCliente As Long
    Public Property NombreCliente As String
    Public Property TipoDocCliente As String
    Public Property NroDocCliente As Long
    Public Property Direccion As String
    Public Property Telefono As String
    Public Property Celular As String
    Public Property IdCategoria As Integer
    Public Property Vendedor As New Empleado
    Public Property Foto As System.Drawing.Image

    Public Enum Columnas
        IdCliente
        CodigoCliente
        Activo
        Documento
        Nombre
        NomYApe
    End Enum

    ''' <summary>Si un builder lee clientes o prospectos.</summary>
    Public Enum ModoClienteProspecto
        Cliente
        Prospecto
    End Enum

    Public Enum Alicuota2DeProductoSegun
        NoAplicable
    End Enum
End Class
