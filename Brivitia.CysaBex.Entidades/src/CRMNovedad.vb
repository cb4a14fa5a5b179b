' Extends the CRMNovedad of Brivitia.Entidades under the same class name, adding one Long field,
' IdEmbarcacion, with a plain property.
Imports Brivitia.Entidades

Public Class CRMNovedad
    Inherits Brivitia.Entidades.CRMNovedad
#Region "Atributos"

    Private _IdEmbarcacion As Long

#End Region

#Region "Constructores"

    Public Sub New()

    End Sub


#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Lists only the column this subclass adds.
    ''' </summary>
    Public Enum ColumnasCysaBex
        IdEmbarcacion
    End Enum

    Public Property IdEmbarcacion() As Long
        Get
            Return _IdEmbarcacion
        End Get
        Set(ByVal value As Long)
            _IdEmbarcacion = value
        End Set
    End Property

#End Region

End Class
