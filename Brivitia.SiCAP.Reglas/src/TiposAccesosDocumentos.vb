' Maintains, for each access type, the list of document types together with their Obligatorio
' flag. GrabarTiposAccesosDocumentos replaces the stored list inside one transaction. The two
' getters each run their single read inside their own open, begin and commit on da, and close the
' connection afterwards.
Imports Brivitia.SiCAP.Entidades

Public Class TiposAccesosDocumentos
    Inherits Base


#Region "Constructores"

    Public Sub New()
        Me.NombreEntidad = "TiposAccesosDocumentos"
        Me.da = New Datos.DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        Me.da = accesoDatos
    End Sub

#End Region


#Region "Metodos"

    Public Sub GrabarTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal listado As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()


            Dim dao As New SqlServer.TiposAccesosDocumentos(da)
            ' All existing rows for IdTipoAcceso are removed first and the table's rows are then
            ' reinserted, so the table must hold the complete list; any failure rolls back to the
            ' previous list.
            dao.TiposAccesosDocumentos_D(IdTipoAcceso)

            For Each dr As DataRow In listado.Rows
                ' Rows marked Deleted are skipped. This drops them from the saved list and also
                ' avoids reading their fields, which ADO.NET does not allow for deleted rows.
                If Not dr.RowState = DataRowState.Deleted Then
                    ' Each insert takes IdTipoAcceso from the row itself, not from the parameter
                    ' used for the delete, so the two must match for the saved list to replace the
                    ' removed one.
                    dao.TiposAccesosDocumentos_I(dr("IdTipoAcceso").ToString, Integer.Parse(dr("IdTipoDocumentoControl").ToString), Boolean.Parse(dr("Obligatorio").ToString))
                End If
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    Public Function GetTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal Grilla As Boolean) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dao As New SqlServer.TiposAccesosDocumentos(da)
            Dim dt As DataTable = dao.GetTiposAccesosDocumentos(IdTipoAcceso, Grilla)

            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            ' A plain Throw rethrows the original exception after the rollback.
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetInfTiposAccesosDocumentos(ByVal IdTipoAcceso As String, ByVal IdTipoDocumentoControl As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dao As New SqlServer.TiposAccesosDocumentos(da)
            Dim dt As DataTable = dao.GetInfTiposAccesosDocumentos(IdTipoAcceso, IdTipoDocumentoControl)

            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class
