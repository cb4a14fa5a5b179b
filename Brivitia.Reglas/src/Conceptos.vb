Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Conceptos de gasto (tabla Conceptos).
''' </summary>
Public Class Conceptos
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        ' NombreEntidad and da must be set here, since GetUno reads da and nothing else assigns
        ' them.
        NombreEntidad = "Conceptos"
        da = accesoDatos
    End Sub

    ''' <summary>El concepto, o uno vacío si no existe.</summary>
    Public Function GetUno(ByVal idConcepto As Integer) As Concepto
        ' Runs on its own connection; with AccionesSiNoExisteRegistro.Vacio, a missing id returns
        ' the New Concepto from the factory instead of raising an error.
        Return EjecutaConConexion(Function() CargaEntidad(Of Concepto)(New SqlServer.Conceptos(da).Conceptos_G1(idConcepto),
                                                    Sub(c, dr)
                                                        c.IdConcepto = CInt(dr("IdConcepto"))
                                                        c.NombreConcepto = dr("NombreConcepto").ToString()
                                                        ' A concept with no rubro gets 0 rather than CInt
                                                        ' failing on DBNull.
                                                        c.IdRubroConcepto = If(IsDBNull(dr("IdRubroConcepto")), 0, CInt(dr("IdRubroConcepto")))
                                                        ' AndAlso short-circuits, so a null flag reads as
                                                        ' False and CBool never sees DBNull; the next line
                                                        ' follows the same rule.
                                                        c.ImprimeProveedor = Not IsDBNull(dr("ImprimeProveedor")) AndAlso CBool(dr("ImprimeProveedor"))
                                                        c.ImprimeDetalleComprobante = Not IsDBNull(dr("ImprimeDetalleComprobante")) AndAlso CBool(dr("ImprimeDetalleComprobante"))
                                                    End Sub, Function() New Concepto, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

End Class
