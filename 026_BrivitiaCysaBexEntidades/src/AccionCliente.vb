''' <summary>
''' A client's part in a share (accion): holder or co-holder.
''' </summary>
<Serializable()>
Public Class AccionCliente
    Inherits Entidad

    Public Property IdAccion As Integer
    Public Property IdCliente As Long
    Public Property Tipo As String
    Public Property NombreCategoriaAccion As String
    Public Property Accion As New Accion
    Public Property Cliente As New Cliente

    ''' <summary>The label of a holder type: TITULAR, COTITULAR or RESPONSABLE_DE_PAGO; any other text is not declared.</summary>
    Public Shared Function getTipoResponsabilidad(ByVal tipo As String) As String
        Select Case tipo
            Case TipoCliente.TITULAR.ToString
                Return "Titular"
            Case TipoCliente.COTITULAR.ToString
                Return "Cotitular"
            Case TipoCliente.RESPONSABLE_DE_PAGO.ToString
                Return "Responsable de pago"
            Case Else
                Return "NO DECLARADO"
        End Select
    End Function

    Public Enum Columnas
        IdAccion
        IdCliente
        Tipo
        TipoAccion
    End Enum

    Public Enum TipoCliente
        TITULAR
        COTITULAR
        RESPONSABLE_DE_PAGO
    End Enum
End Class
