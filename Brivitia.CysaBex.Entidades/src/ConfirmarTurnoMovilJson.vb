''' <summary>
''' Holds a single string TurnoId, exposed through a plain get/set property with no validation or
''' parsing.
''' </summary>
Public Class ConfirmarTurnoMovilJson

  
#Region "Atributos"

    Private _TurnoId As String

#End Region

#Region "Propiedades"

    Public Property TurnoId() As String
        Get
            Return _TurnoId
        End Get
        Set(ByVal Value As String)
            _TurnoId = Value
        End Set
    End Property

   
#End Region

End Class
