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

    ''' <summary>The label of a holder type: T (holder) or A (co-holder); any other text is not declared.</summary>
    Public Shared Function getTipoResponsabilidad(ByVal tipo As String) As String
        Select Case tipo
            Case TipoCliente.T.ToString
                Return "Titular"
            Case TipoCliente.A.ToString
                Return "Cotitular"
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

    ''' <summary>How the client holds the share (column Tipo): T holder, A co-holder.</summary>
    Public Enum TipoCliente
        T
        A
    End Enum
End Class
