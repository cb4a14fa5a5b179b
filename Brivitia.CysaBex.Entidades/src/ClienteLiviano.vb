''' <summary>
''' Holds a client's identifiers, name, category, document data, Cuit and FechaVtoCredencial as
''' plain auto-properties on an Entidad, with no serialization attributes.
''' </summary>
Public Class ClienteLiviano
    Inherits Entidad

    Public Sub New()

    End Sub

    Public Property IdCliente As Long
    Public Property CodigoCliente As Long
    Public Property NombreCliente As String
    Public Property IdCategoria As Integer
    Public Property NombreCategoria As String
    Public Property TipoDocCliente As String
    Public Property NroDocCliente As Long
    Public Property Cuit As String
    Public Property FechaVtoCredencial As DateTime

End Class 'ClienteLiviano
