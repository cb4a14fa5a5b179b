Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Intereses por mora (tablas Intereses e InteresesDias).
''' </summary>
Public Class Intereses
    Inherits Base

    ''' <summary>
    ''' The parameterless constructor builds its own DataAccess; the other works on the caller's.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Intereses"
        da = accesoDatos
    End Sub

    ''' <summary>El interés con sus tramos, o uno vacío (sin tramos) si no existe.</summary>
    Public Function GetUno(ByVal idInteres As Integer) As Interes
        ' Both queries run inside one EjecutaConConexion and share a single SqlServer.Intereses
        ' over the same da.
        Return EjecutaConConexion(Function()
                                      Dim sql As New SqlServer.Intereses(da)
                                      Dim i As Interes = CargaEntidad(Of Interes)(sql.Intereses_G1(idInteres),
                                                    Sub(o, dr)
                                                        o.IdInteres = CInt(dr("IdInteres"))
                                                        o.NombreInteres = dr("NombreInteres").ToString()
                                                    End Sub, Function() New Interes, AccionesSiNoExisteRegistro.Vacio, Nothing)
                                      ' An id not found gives a new, empty Interes (Vacio) whose
                                      ' IdInteres stays at 0, so the brackets are read only for a
                                      ' header that was found.
                                      If i.IdInteres <> 0 Then
                                          i.InteresesDias = CargaLista(sql.InteresesDias_GPorInteres(idInteres),
                                                                       Sub(d As InteresDias, dr As DataRow)
                                                                           ' Each row gives one bracket's DiasHasta and Interes
                                                                           ' rate, kept in the order InteresesDias_GPorInteres
                                                                           ' returns them.
                                                                           d.DiasHasta = CInt(dr("DiasHasta"))
                                                                           d.Interes = CDec(dr("Interes"))
                                                                       End Sub, Function() New InteresDias)
                                      End If
                                      Return i
                                  End Function)
    End Function

End Class
