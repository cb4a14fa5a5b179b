' Pairs a message with the device error code read after a failed wrapper call.
Namespace Brivitia.SiCAP.Win
Public Class ZKEMKeeperException
    Inherits ApplicationException

    Public Property ErrorCode As Integer

    Public Sub New(ByVal mensaje As String, ByVal errorCode As Integer)
        MyBase.New(mensaje)
        Me.ErrorCode = errorCode
    End Sub
End Class
End Namespace
