Imports System.Runtime.Serialization

''' <summary>
''' Criterio de búsqueda: la columna y el valor buscado.
''' </summary>
<Serializable()>
<DataContract()>
Public Class Buscar
    Inherits Entidad

    <DataMember()>
    Public Property Columna As String

    <DataMember()>
    Public Property Valor As Object

End Class
