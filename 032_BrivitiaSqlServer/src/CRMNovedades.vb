Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' SQL of the CRM novelties (table CRMNovedades, alias N). A vertical adds its own columns and
''' joins to the shared SELECT through SelectTexto.
''' </summary>
Public Class CRMNovedades
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>The SELECT of the novelties; campoCalculado, when given, is one more column.</summary>
    Protected Overridable Sub SelectTexto(ByVal stb As StringBuilder, ByVal esAuditoria As Boolean, Optional ByVal campoCalculado As String = "")
        SelectTexto(stb, esAuditoria,
                    Function(s)
                        If Not String.IsNullOrWhiteSpace(campoCalculado) Then s.AppendLine(campoCalculado)
                        Return s
                    End Function,
                    Function(s) s)
    End Sub

    ''' <summary>
    ''' The SELECT of the novelties: camposAdicionales writes more columns (each starting with a
    ''' comma) and joinsAdicionales more joins on N.
    ''' </summary>
    Protected Sub SelectTexto(ByVal stb As StringBuilder, ByVal esAuditoria As Boolean,
                              ByVal camposAdicionales As Func(Of StringBuilder, StringBuilder),
                              ByVal joinsAdicionales As Func(Of StringBuilder, StringBuilder))
        stb.Length = 0
        stb.AppendLine("SELECT N.*")
        camposAdicionales(stb)
        stb.AppendLine(If(esAuditoria, "  FROM AuditoriaCRMNovedades N", "  FROM CRMNovedades N"))
        joinsAdicionales(stb)
        stb.AppendLine()
    End Sub

End Class
