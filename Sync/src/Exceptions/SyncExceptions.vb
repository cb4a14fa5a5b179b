' Two exception types that carry a numeric ErrorId and the message box icon to show. Both build
' their text through SyncException.ArmaMensaje, which appends the id as "(SM-nnnnn)". The fatal
' type adds the prefix "ERROR FATAL: " and uses the Hand icon; the ordinary one uses Asterisk.
' Constructors that take an inner exception append its message after a colon and keep it as
' InnerException.
Namespace Exceptions
    Public Class FatalErrorException
        Inherits System.Exception
        Implements ISyncException

        Sub New(ByVal mensaje As String, ByVal errorId As Integer)
            ' For example, ("Método de conexión no soportado.", 1001) gives "ERROR FATAL: Método
            ' de conexión no soportado. (SM-01001)".
            MyBase.New(ArmaMensaje(mensaje, errorId))
            Me.ErrorId = errorId
        End Sub

        Sub New(ByVal mensaje As String, ByVal errorId As Integer, ByVal ex As Exception)
            MyBase.New(String.Format("{0}: {1}", ArmaMensaje(mensaje, errorId), ex.Message), ex)
            Me.ErrorId = errorId
        End Sub

        Private Overloads Shared Function ArmaMensaje(mensaje As String, errorId As Integer) As String
            ' The name is qualified because this class declares its own ArmaMensaje overload.
            Return String.Format("ERROR FATAL: {0}", Sync.Exceptions.SyncException.ArmaMensaje(mensaje, errorId))
        End Function

        Public Property ErrorId As Integer Implements ISyncException.ErrorId

        Public ReadOnly Property MessageIcon As MessageBoxIcon Implements ISyncException.MessageIcon
            Get
                Return MessageBoxIcon.Hand
            End Get
        End Property
    End Class

    Public Class SyncException
        Inherits System.Exception
        Implements ISyncException

        Sub New(ByVal mensaje As String, ByVal errorId As Integer)
            MyBase.New(ArmaMensaje(mensaje, errorId))
            Me.ErrorId = errorId
        End Sub
        Sub New(ByVal mensaje As String, ByVal errorId As Integer, ByVal ex As Exception)
            MyBase.New(String.Format("{0}: {1}", ArmaMensaje(mensaje, errorId), ex.Message), ex)
            Me.ErrorId = errorId
        End Sub

        Friend Shared Function ArmaMensaje(mensaje As String, errorId As Integer) As String
            ' The 00000 format pads to five digits, so 42 becomes SM-00042; larger ids print in
            ' full.
            Return String.Format("{0} (SM-{1:00000})", mensaje, errorId)
        End Function

        Public Property ErrorId As Integer Implements ISyncException.ErrorId

        Public ReadOnly Property MessageIcon As MessageBoxIcon Implements ISyncException.MessageIcon
            Get
                Return MessageBoxIcon.Asterisk
            End Get
        End Property
    End Class

End Namespace
