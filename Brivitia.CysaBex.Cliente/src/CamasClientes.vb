Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Racks of each client. Forwards every call to the rules of the same name.
''' </summary>
Public Class CamasClientes
    Inherits BaseClienteReglas(Of CysaBex.Reglas.CamasClientes)

End Class
