''' <summary>
''' Dominios' rule base: Brivitia.Reglas.Base plus the named server that Sucursales reads.
''' </summary>
Public Class Base
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' The DataAccess of the named server (Sucursales names "CadenaSegura"). These programs have
    ''' one database, so every name gives the rule's own DataAccess.
    ''' </summary>
    Protected Function DataServer(Optional ByVal nombre As String = Nothing) As Brivitia.Datos.DataAccess
        Return da
    End Function

End Class
