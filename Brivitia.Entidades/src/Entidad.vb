Imports System.Runtime.Serialization

''' <summary>
''' Base de todas las entidades. Las de cada vertical la heredan (007/026 Entidad.vb) y pueden
''' declarar otra vez Usuario (Brivitia.BrasaVel.Entidades lo sobrescribe), Password e IdSucursal.
''' </summary>
<Serializable()>
<DataContract()>
Public Class Entidad

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Usuario que graba la entidad (BaseDetalle lo llena con Usuario.Actual.Nombre).
    ''' </summary>
    Public Overridable Property Usuario As String

    Public Property Password As String

    Public Property IdSucursal As Integer

    ''' <summary>
    ''' Cómo se graba un movimiento generado por un proceso.
    ''' </summary>
    Public Enum MetodoGrabacion
        Nuevo
        Manual
        Automatica
        Eliminar
        Facturar
    End Enum

    ''' <summary>
    ''' Columnas que tienen todas las entidades.
    ''' </summary>
    Public Enum Columnas
        Eliminado
    End Enum

End Class
