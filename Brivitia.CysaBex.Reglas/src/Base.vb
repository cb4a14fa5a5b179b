''' <summary>
''' The shared rules' base (Brivitia.Reglas.Base) under the name CysaBex's rules use for it.
''' </summary>
Public Class Base
    Inherits Brivitia.Reglas.Base

End Class
