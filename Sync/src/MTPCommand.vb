Imports Brivitia.Datos

''' <summary>
''' Every operation works on the fixed SinergiaFolder path through System.IO. No device session is
''' opened.
''' </summary>
Friend Class MTPCommand : Implements ICommand

  Public Property MostrarProgreso As SyncForm.IMostrarProceso Implements Sync.ICommand.MostrarProgreso

  ''' <summary>
  ''' Obtiene todos los archivos que hay en la carpeta
  ''' "sinergia" del celular. La lista de archivos obtenida se copia a la carpeta del programa.
  ''' </summary>
  ''' <returns>Lista con todos los nombres de archivos que corresponden al patrón buscado.</returns>
  Public Function Pull(ByVal path As String) As String() Implements Sync.ICommand.Pull
    ' Only a blank path is checked, and it gives an empty array. The folder read is always
    ' SinergiaFolder, never path.
    If String.IsNullOrWhiteSpace(path) Then Return New String() {}
    Dim result As New List(Of String)

    ' This lists top-level files only. It throws if the folder does not exist.
    For Each file As String In System.IO.Directory.EnumerateFiles(SinergiaFolder(), "*.*")
      Dim archivo As New System.IO.FileInfo(file)
      ' The copy goes to path's backup folder, where the callers look for it, and an existing
      ' file with the same name is overwritten.
      archivo.CopyTo(System.IO.Path.Combine(path, SyncForm.backupFolderName, archivo.Name), True)
      result.Add(archivo.Name)
    Next

    Return result.ToArray
  End Function

  ''' <summary>
  ''' Copia el archivo desde la ubicación especificada en 'fileName' hacia el celular
  ''' en la ubicación Sinergia, con el nombre indicado en 'destino'.
  ''' </summary>
  ''' <param name="fileName">La ubicación completa del archivo que se desea copiar al celular.</param>
  ''' <returns>String vacío.</returns>
  Public Function Push(ByVal fileName As String, ByVal destino As String) As String Implements Sync.ICommand.Push
    If String.IsNullOrWhiteSpace(fileName) Then Return ""
    Dim nuevoArchivo As New System.IO.FileInfo(fileName)
    ' A missing source file is skipped silently. Both outcomes return "".
    If nuevoArchivo.Exists Then nuevoArchivo.CopyTo(System.IO.Path.Combine(SinergiaFolder(), destino), True)
    Return ""
  End Function

  ''' <summary>
  ''' Elimina todos los archivos que encuentre en la carpeta "sinergia" del celular.
  ''' </summary>
  ''' <returns>String vacío.</returns>
  Public Function Delete() As String Implements Sync.ICommand.Delete
    ' This removes every top-level file, and subfolders are left untouched.
    For Each file As String In System.IO.Directory.EnumerateFiles(SinergiaFolder(), "*.*")
      System.IO.File.Delete(file)
    Next
    Return ""
  End Function

  ''' <summary>
  ''' Borra el archivo 'fileName' de la carpeta "sinergia" en el celular. 
  ''' El nombre del archivo en el celular debe ser igual al de la computadora.
  ''' </summary>
  ''' <param name="fileName">El nombre del archivo a eliminar.</param>
  ''' <returns>String vacío.</returns>
  Public Function Delete(ByVal fileName As String) As String Implements Sync.ICommand.Delete
    If String.IsNullOrWhiteSpace(fileName) Then Return ""
    ' A missing file does not raise an error, but a missing folder does.
    System.IO.File.Delete(System.IO.Path.Combine(SinergiaFolder(), fileName))
    Return ""
  End Function

  ''' <summary>
  ''' La carpeta SinergiaFolder se usa para almacenar las bases de datos de BrasaVel a sincronizar.
  ''' </summary>
  ''' <returns>Una cadena de caracteres con la ruta completa del directorio.</returns>
  Public Function SinergiaFolder() As String Implements Sync.ICommand.SinergiaFolder
    Return "c:\temp\Test\sinergia"
  End Function

  Public Function ConnectedDevices() As String Implements Sync.ICommand.ConnectedDevices
    Return String.Empty
  End Function

  Public Function Disconnect() As String Implements Sync.ICommand.Disconnect
    Return String.Empty
  End Function
End Class
