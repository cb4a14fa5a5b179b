''' <summary>
''' The system parameters under Dominios' name (GetValor of a Parametro.Parametros key).
''' </summary>
Public Class Parametros
    Inherits Brivitia.Reglas.Parametros

End Class
