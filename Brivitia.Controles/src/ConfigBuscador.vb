''' <summary>
''' How Buscador2 shows its pick-list: size, title, where the focus starts and which column the
''' search box looks in.
''' </summary>
Public Class ConfigBuscador
    Public Property AltoAyuda() As Integer = 400
    Public Property AnchoAyuda() As Integer = 608
    Public Property Titulo() As String = ""
    Public Property IniciaConFocoEn() As IniciaConFocoEn = IniciaConFocoEn.Busqueda
    Public Property ColumaBusquedaInicial() As String = ""
    Public Property Automatico() As Boolean
End Class
