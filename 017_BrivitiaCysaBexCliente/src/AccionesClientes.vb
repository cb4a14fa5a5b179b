Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Shares of each client. Forwards every call to the rules of the same name.
''' </summary>
Public Class AccionesClientes
    Inherits BaseClienteReglas(Of CysaBex.Reglas.AccionesClientes)

End Class
