''' <summary>
''' The label of a rack holder type, as the screens list it.
''' </summary>
Partial Public Class CamaCliente

    ''' <summary>TITULAR gives "Titular", RESPONSABLE_DE_PAGO "Responsable de pago"; any other text is not declared.</summary>
    Public Shared Function getTipoResponsabilidad(ByVal tipo As String) As String
        Select Case tipo
            Case TipoCliente.TITULAR.ToString
                Return "Titular"
            Case TipoCliente.RESPONSABLE_DE_PAGO.ToString
                Return "Responsable de pago"
            Case Else
                Return "NO DECLARADO"
        End Select
    End Function

End Class
