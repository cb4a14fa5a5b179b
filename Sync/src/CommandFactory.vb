''' <summary>
''' Maps a CommandTypes value to its ICommand implementation and throws a fatal error with id 1001
''' for any other value.
''' </summary>
Class CommandFactory
    Public Shared Function Create(tipo As CommandTypes) As ICommand
        Select Case tipo
            Case CommandTypes.ADB
                Return New ADBCommand
            Case CommandTypes.MTP
                Return New MTPCommand
            Case Else
                Throw New Exceptions.FatalErrorException("Método de conexión no soportado.", 1001)
        End Select

    End Function
End Class
