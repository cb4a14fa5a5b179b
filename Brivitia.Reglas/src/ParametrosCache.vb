''' <summary>
''' The company parameters as the screens read them. Every read goes to the database, so a value written through
''' Parametros (the parameters screen) is the one the next read gets.
''' </summary>
Public Class ParametrosCache

    Private Shared ReadOnly _instancia As New ParametrosCache()

    Public Shared ReadOnly Property Instancia As ParametrosCache
        Get
            Return _instancia
        End Get
    End Property

    Public Function GetValorPD(ByVal idParametro As String, ByVal porDefecto As String) As String
        Return New Parametros().GetValorPD(idParametro, porDefecto)
    End Function

End Class
