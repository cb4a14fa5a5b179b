Imports System.Drawing
Imports System.IO
Imports Brivitia.Dominios.Entidades
Imports Brivitia.SqlServer

''' <summary>
''' The image parameters (table ParametrosImagenes: the stored bytes of each key, such as the
''' SIAP logo printed on the letters).
''' </summary>
Public Class ParametrosImagenes
    Inherits Brivitia.Reglas.ParametrosImagenes

    ''' <summary>The image stored under the key, or Nothing when there is none.</summary>
    Public Function GetValor(ByVal parametro As ParametroImagen.Parametros) As Image
        Dim dt As DataTable = EjecutaConConexion(Function() ConsultarConParametros(da, "SELECT Imagen FROM ParametrosImagenes WHERE IdParametroImagen = @Id", "@Id", parametro.ToString))
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return Nothing
        Using ms As New MemoryStream(DirectCast(dt.Rows(0)(0), Byte()))
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

End Class
