Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer


Public Class SociosActividades
    Inherits Brivitia.Reglas.Base
    '! Constructor
    Sub New()
        Me.NombreEntidad = "SociosActividades"
        da = New Datos.DataAccess
    End Sub
    '! Constructor
    '! @param accesoDatos. Objeto DataAccess que se pasa para que todas las reglas operen sobre la misma instancia de DataAccess.
    Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "SociosActividades"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Replaces the member's whole set. Delete and reinsert share one transaction, so a failing
    ''' insert also undoes the delete and the previous set stays.
    ''' </summary>
    Public Sub GrabarSociosActividades(ByVal IdCliente As Long, ByVal listado As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim o As New Brivitia.SiClub.SqlServer.SociosActividades(da)

            ' borra todo lo que hay para ese socio
            o.SociosActividades_D(IdCliente)

            ' inserta uno por uno las actividades de la grilla secundaria que no fueron dadas de baja
            For Each dr As DataRow In listado.Rows
                ' Values of a Deleted row cannot be read without DeletedRowInaccessibleException,
                ' so these rows must be skipped.
                If dr.RowState <> DataRowState.Deleted Then
                    ' A DBNull or empty cell gives an empty string, and Parse then throws
                    ' FormatException, which rolls back everything.
                    o.SociosActividades_I(Long.Parse(dr("IdCliente").ToString), Integer.Parse(dr("IdActividad").ToString), Integer.Parse(dr("IdCategoriaActividad").ToString))
                End If
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            ' Runs after both commit and rollback, so the connection is always closed.
            da.CloseConection()
        End Try
    End Sub

    Public Function GetSociosActividades(ByVal IdCliente As Long) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim o As New Brivitia.SiClub.SqlServer.SociosActividades(da)
            Dim r As DataTable = o.GetSociosActividades(IdCliente)

            da.CommitTransaction()

            Return r
        Catch ex As Exception
            da.RollbakTransaction()
            Throw

        Finally
            da.CloseConection()
        End Try
    End Function

    Function GetAll(ByVal datosRelacionados As Boolean, ByVal IdSucursal As Integer) As DataTable
        Dim sp As New Brivitia.SiClub.SqlServer.SociosActividades(da)

        Return sp.SociosActividades_GA()
    End Function

End Class
