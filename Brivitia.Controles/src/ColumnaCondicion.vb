''' <summary>
''' Colors the pick-list rows of Buscador2 whose Nombre cell meets Condicion against Valor.
''' </summary>
Public Class ColumnaCondicion

    Public Enum TipoCondicion
        Igual
        Mayor
        Menor
        Como
    End Enum

    Public Property Nombre() As String
    Public Property Valor() As String
    Public Property Condicion() As TipoCondicion
    Public Property ColorFila() As System.Drawing.Color
End Class
