Imports Brivitia.Datos

''' <summary>
''' The image parameters of the company (logos and the like, table ParametrosImagenes).
''' </summary>
Public Class ParametrosImagenes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "ParametrosImagenes"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The image of the parameter, or Nothing when it has none.</summary>
    Public Function GetValor(ByVal parametro As Brivitia.Entidades.ParametroImagen.Parametros) As System.Drawing.Image
        Dim dt As DataTable = EjecutaConConexion(Function() New SqlServer.ParametrosImagenes(da).ParametrosImagenes_G1(parametro.ToString()))
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("Imagen")) Then Return Nothing
        Return System.Drawing.Image.FromStream(New IO.MemoryStream(CType(dt.Rows(0)("Imagen"), Byte())))
    End Function

End Class
