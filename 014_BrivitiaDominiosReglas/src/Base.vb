''' <summary>
''' Adds no members, so classes here get everything from Brivitia.Reglas.Base.
''' </summary>
Public Class Base
    Inherits Brivitia.Reglas.Base

End Class
