Imports Brivitia.Dominios.Entidades

''' <summary>
''' The letters as the letter screens use them: the templates of table Cartas by type, as
''' CartasMultas reads them, and the sending, reprinting and cancelling of letters with each tax
''' type's and municipality's templates, as CartasTiposImpuestosMunicipios does them.
''' </summary>
Public Class Cartas
    Inherits CartasTiposImpuestosMunicipios

    Public Overloads Function GetxTipo(ByVal Tipo As String, ByVal Orden As String) As DataTable
        Return New CartasMultas().GetxTipo(Tipo, Orden)
    End Function

    Public Overloads Function GetUno(ByVal idCarta As Integer) As Carta
        Return New CartasMultas().GetUno(idCarta)
    End Function

End Class
