Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The stored documents (table Documentos): files kept in the database by name, group and version.
''' </summary>
Public Class Documentos
    Inherits Brivitia.Reglas.TablaSimple(Of Documento)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos, "Documentos", "idDocumento", "Nombre")
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  Dim doc As Documento = CType(entidad, Documento)
                                  doc.idDocumento = CInt(GetCodigoMaximo()) + 1
                                  _Insertar(doc)
                              End Sub)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Dim doc As Documento = CType(entidad, Documento)
        EjecutaConTransaccion(Sub() Brivitia.SqlServer.EjecutarConParametros(da, "UPDATE Documentos SET Nombre = @nombre, Grupo = @grupo, Version = @version, documento = @documento WHERE idDocumento = @id",
                                                                             "@nombre", doc.Nombre, "@grupo", doc.Grupo, "@version", doc.Version, "@documento", doc.documento, "@id", doc.idDocumento))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() Brivitia.SqlServer.EjecutarConParametros(da, "DELETE FROM Documentos WHERE idDocumento = @id", "@id", CType(entidad, Documento).idDocumento))
    End Sub

    ''' <summary>Stores the file at the path as a new document of the Documentos group, named as the file.</summary>
    Public Sub GrabarDocumento(ByVal doc As String)
        Insertar(New Documento With {.Nombre = IO.Path.GetFileName(doc), .Grupo = Documento.Grupos.Documentos.ToString(), .Version = 1D, .documento = IO.File.ReadAllBytes(doc)})
    End Sub

    ''' <summary>Writes the stored document to the path.</summary>
    Public Sub ExportarDocumento(ByVal idDocumento As Long, ByVal path As String)
        IO.File.WriteAllBytes(path, GetUno(CInt(idDocumento)).documento)
    End Sub

End Class
