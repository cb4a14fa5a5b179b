' Manages per-client discount rows for rubros, opening and closing the shared DataAccess around
' each call. Saving applies deletions before insertions through the subrubro data access in one
' transaction, rolling back and rethrowing on any error. Listing reads through the rubros data
' access, while GetUno reads one subrubro row and returns a zeroed object when none matches.
Imports Brivitia.Reglas
Public Class ClientesDescuentosRubros
    Inherits Brivitia.Reglas.Base
    Public Sub New()
        Me.NombreEntidad = "ClientesDescuentosSubRubros"
        Me.da = New Brivitia.Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Reuses the caller's DataAccess instead of creating one.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.NombreEntidad = "ClientesDescuentosSubRubros"
        Me.da = accesoDatos
    End Sub

    Public Sub GrabarClientesDescuentosRubros(ByVal listado As DataTable)
        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()
            Dim daClientesDescuentosSubRubros As New BrasaVel.SqlServer.ClientesDescuentosSubRubros(Me.da)

            ' GetChanges returns Nothing when no row is deleted, so the loop is skipped then.
            If (Not listado.GetChanges(DataRowState.Deleted) Is Nothing) Then
                For Each r As DataRow In listado.GetChanges(DataRowState.Deleted).Rows
                    If (r.RowState = DataRowState.Deleted) Then
                        ' Deleted rows only keep Original values, so the key columns are read from
                        ' that version.
                        daClientesDescuentosSubRubros.ClientesDescuentosSubRubros_D(Long.Parse(r("IdCliente", DataRowVersion.Original).ToString), Integer.Parse(r("IdSubRubro", DataRowVersion.Original).ToString))
                    End If
                Next
            End If

            ' Only rows in Added state are inserted; modified rows are ignored here.
            For Each r As DataRow In listado.Rows
                If (r.RowState = DataRowState.Added) Then
                    daClientesDescuentosSubRubros.ClientesDescuentosSubRubros_I(Long.Parse(r("IdCliente").ToString), Integer.Parse(r("IdSubRubro").ToString), Decimal.Parse(r("DescuentoRecargo").ToString))
                End If
            Next

            Me.da.CommitTransaction()
        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try
    End Sub

    Public Function GetClientesDescuentosRubros(idCliente As Long) As DataTable
        Try
            Me.da.OpenConection()

            Dim daClientesDescuentosRubros As New Brivitia.BrasaVel.SqlServer.ClientesDescuentosRubros(Me.da)
            Return daClientesDescuentosRubros.GetClientesDescuentosRubros(idCliente)
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try
    End Function

    Public Function GetUno(idCliente As Long, idSubRubro As Integer) As Brivitia.Entidades.SubRubro
        Try
            Me.da.OpenConection()

            Dim daClientesDescuentosSubRubros As New BrasaVel.SqlServer.ClientesDescuentosSubRubros(Me.da)
            ' Read happens with no transaction; the connection is closed in Finally even when
            ' parsing fails.
            Dim dt As DataTable = daClientesDescuentosSubRubros.Get1(idCliente, idSubRubro)

            Dim descuentoSubRubro As New Brivitia.Entidades.SubRubro
            If (dt.Rows.Count > 0) Then
                Dim dr As DataRow = dt.Rows(0)
                With descuentoSubRubro
                    ' A DBNull column becomes an empty string, and Parse then throws to the
                    ' caller.
                    .IdSubRubro = Integer.Parse(dr("IdSubRubro").ToString)
                    .NombreSubRubro = dr("NombreSubRubro").ToString
                    .DescuentoRecargo = Decimal.Parse(dr("DescuentoRecargo").ToString)
                End With
            Else
                ' Absence is reported as id 0, empty name and 0 discount, never as Nothing.
                With descuentoSubRubro
                    .IdSubRubro = 0
                    .NombreSubRubro = ""
                    .DescuentoRecargo = 0
                End With
            End If

            Return descuentoSubRubro
        Catch ex As Exception
            Throw
        Finally
            Me.da.CloseConection()
        End Try

    End Function


End Class
