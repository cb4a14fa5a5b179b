''' <summary>
''' The document types under Dominios' name (GetAll gives TipoDocumento and its name).
''' </summary>
Public Class TiposDocumentos
    Inherits Brivitia.Reglas.TiposDocumento

End Class
