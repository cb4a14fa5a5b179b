Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Bandejas de mensajes de cada medio, con la carpeta del servidor que les corresponde.
''' </summary>
Public Class Bandejas
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Bandejas"
        da = accesoDatos
    End Sub

    ''' <summary>Las bandejas del medio (CORREO, ...).</summary>
    Public Function GetTodos(ByVal tipoBandeja As String) As List(Of Bandeja)
        Return EjecutaConConexion(
            Function() CargaLista(New SqlServer.Bandejas(da).Bandejas_GPorTipo(tipoBandeja),
                                  Sub(b As Bandeja, dr As DataRow)
                                      b.IdBandeja = dr("IdBandeja").ToString()
                                      b.RutaBandeja = dr("RutaBandeja").ToString()
                                      b.TipoBandeja = dr("TipoBandeja").ToString()
                                  End Sub, Function() New Bandeja))
    End Function

End Class
