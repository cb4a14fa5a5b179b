Imports System

'<summary>
'Excepción personalizada para las Entidades
'</summary>
Public Class EntidadException
    Inherits System.Exception

    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Takes only a message. There is no overload for an inner exception.
    ''' </summary>
    Public Sub New(ByVal mensaje As String)
        MyBase.New(mensaje)

    End Sub


End Class 'EntidadException
