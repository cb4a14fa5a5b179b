''' <summary>
''' Shared transfer contract: push a file, pull into a name array, delete one or all files, folder
''' and device queries, disconnect, and a settable progress reporter.
''' </summary>
Friend Interface ICommand
  Function Push(file As String, destino As String) As String
  Function Pull(path As String) As String()
  Function Delete(file As String) As String
  Function Delete() As String
  Function SinergiaFolder() As String
  Function ConnectedDevices() As String
  Function Disconnect() As String
  Property MostrarProgreso() As SyncForm.IMostrarProceso
End Interface
