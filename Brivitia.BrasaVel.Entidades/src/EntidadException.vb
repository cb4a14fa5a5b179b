''' <summary>
''' Plain Exception subtype offering only parameterless and message constructors.
''' </summary>
Public Class EntidadException
    Inherits Exception
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal mensaje As String)
        MyBase.New(mensaje)

    End Sub
End Class
