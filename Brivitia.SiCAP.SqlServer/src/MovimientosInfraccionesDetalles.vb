' Writes and checks the detail lines of an infraction movement: which infraction applies, and its
' quantity, unit amount and total. Each line is keyed by the pair of movement id and infraction
' id. Every write is executed and then its SQL text is passed to Sincroniza_I with the table name.
' Deletes can remove all lines of one movement or a single line.
Imports Brivitia.Datos

Public Class MovimientosInfraccionesDetalles
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Uses Append, so the statement is one line whose parts are separated only by their leading
    ''' spaces. The three decimal values are formatted with the invariant culture, so the decimal
    ''' mark is always a period.
    ''' </summary>
    Public Sub MovimientosInfraccionDetalle_I(ByVal IdMovimientoInfraccion As Integer, ByVal idInfraccion As Integer, ByVal Cantidad As Decimal, ByVal importeUnitario As Decimal, ByVal ImporteTotal As Decimal)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("INSERT INTO MovimientosInfraccionesDetalles ")
            .Append("           (IdMovimientoInfraccion")
            .Append("           ,idInfraccion")
            .Append("           ,Cantidad")
            .Append("           ,importeUnitario")
            .Append("           ,ImporteTotal")
            .Append(") VALUES (")
            .AppendFormat(" {0}", IdMovimientoInfraccion)
            .AppendFormat(" , {0}", idInfraccion)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " , {0}", Cantidad)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " , {0}", importeUnitario)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " , {0}", ImporteTotal)
            .Append(")")
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfraccionesDetalles")
    End Sub

    ''' <summary>
    ''' Removes every detail line of the movement. If none exist, nothing is deleted and the text is
    ''' still passed to Sincroniza_I.
    ''' </summary>
    Public Sub MovimientosInfraccionesDetalle_D(ByVal IdMovimientoInfraccion As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .AppendLine("DELETE FROM MovimientosInfraccionesDetalles WHERE ")
            .AppendFormat(" IdMovimientoInfraccion = {0}", IdMovimientoInfraccion.ToString)
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfraccionesDetalles")
    End Sub

    ''' <summary>
    ''' Removes only the line for this infraction within the movement.
    ''' </summary>
    Public Sub MovimientosInfraccionesDetalle_D(ByVal IdMovimientoInfraccion As Integer, ByVal idInfraccion As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .AppendLine("DELETE FROM MovimientosInfraccionesDetalles WHERE ")
            .AppendFormat(" IdMovimientoInfraccion = {0}", IdMovimientoInfraccion.ToString)
            .AppendFormat(" AND idInfraccion = {0}", idInfraccion.ToString)
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfraccionesDetalles")
    End Sub

    ''' <summary>
    ''' Returns True when the movement already has a line for this infraction.
    ''' </summary>
    Public Function Existe(ByVal IdMovimientoInfraccion As Integer, ByVal idInfraccion As Integer) As Boolean
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT IdMovimientoInfraccion FROM MovimientosInfraccionesDetalles WHERE ")
            .AppendFormat(" IdMovimientoInfraccion = {0}", IdMovimientoInfraccion.ToString)
            .AppendFormat(" AND idInfraccion = {0}", idInfraccion.ToString)
        End With

        Dim dt As DataTable
        dt = GetDataTable(stb.ToString)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
