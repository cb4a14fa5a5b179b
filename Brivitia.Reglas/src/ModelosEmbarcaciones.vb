Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The boat models.
''' </summary>
Public Class ModelosEmbarcaciones
    Inherits TablaSimple(Of ModeloEmbarcacion)

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' Gives the base the table name, its id column and its name column, the same names the
        ' queries here use.
        MyBase.New(accesoDatos, "ModelosEmbarcaciones", "IdModeloEmbarcacion", "NombreModeloEmbarcacion")
    End Sub

    ''' <summary>The model of that name of the brand of that name.</summary>
    Public Function GetPorNombreModelo(ByVal nombreMarca As String, ByVal nombreModelo As String) As DataTable
        ' Both names must match exactly through the brand join, so a model name that is repeated
        ' under another brand does not match; the names go in as parameters, not pasted text.
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT MO.* FROM ModelosEmbarcaciones MO INNER JOIN MarcasEmbarcaciones MA ON MA.IdMarcaEmbarcacion = MO.IdMarcaEmbarcacion" &
                                                                               " WHERE MA.NombreMarcaEmbarcacion = @marca AND MO.NombreModeloEmbarcacion = @modelo", "@marca", nombreMarca, "@modelo", nombreModelo))
    End Function

    Public Function ExistePorNombreModelo(ByVal nombreMarca As String, ByVal nombreModelo As String) As Boolean
        ' True when the lookup returns one or more rows, so duplicate rows still count as one
        ' existing model.
        Return GetPorNombreModelo(nombreMarca, nombreModelo).Rows.Count > 0
    End Function

End Class
