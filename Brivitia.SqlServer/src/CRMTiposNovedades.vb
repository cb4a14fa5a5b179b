Imports Brivitia.Datos

''' <summary>
''' SQL of the kinds of CRM novelty (table CRMTiposNovedades) and of their dynamic fields (table
''' CRMTiposNovedadesDinamicos).
''' </summary>
Public Class CRMTiposNovedades
    Inherits Comunes

    ''' <summary>
    ''' The DataAccess handed to the base is what every query and statement below receives as _da.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Every novelty kind with all its columns, sorted by name; it takes no values, so it goes
    ''' straight to the base's GetDataTable.
    ''' </summary>
    Public Function CRMTiposNovedades_GA() As DataTable
        Return GetDataTable("SELECT * FROM CRMTiposNovedades ORDER BY NombreTipoNovedad")
    End Function

    Public Function CRMTiposNovedades_G1(ByVal idTipoNovedad As String) As DataTable
        Return ConsultarConParametros(_da, "SELECT * FROM CRMTiposNovedades WHERE IdTipoNovedad = @IdTipoNovedad", "@IdTipoNovedad", idTipoNovedad)
    End Function

    ''' <summary>
    ''' The dynamic-field rows of one kind, sorted by IdNombreDinamico; a kind with no fields gives
    ''' an empty table.
    ''' </summary>
    Public Function CRMTiposNovedadesDinamicos_GA(ByVal idTipoNovedad As String) As DataTable
        Return ConsultarConParametros(_da, "SELECT * FROM CRMTiposNovedadesDinamicos WHERE IdTipoNovedad = @IdTipoNovedad ORDER BY IdNombreDinamico", "@IdTipoNovedad", idTipoNovedad)
    End Function

    Public Sub CRMTiposNovedades_I(ByVal en As Brivitia.Entidades.CRMTipoNovedad)
        EjecutarConParametros(_da, "INSERT INTO CRMTiposNovedades (IdTipoNovedad, NombreTipoNovedad) VALUES (@IdTipoNovedad, @NombreTipoNovedad)",
                              "@IdTipoNovedad", en.IdTipoNovedad, "@NombreTipoNovedad", en.NombreTipoNovedad)
    End Sub

    ''' <summary>
    ''' Only the name changes, and IdTipoNovedad picks the row, so an id with no row updates
    ''' nothing.
    ''' </summary>
    Public Sub CRMTiposNovedades_U(ByVal en As Brivitia.Entidades.CRMTipoNovedad)
        EjecutarConParametros(_da, "UPDATE CRMTiposNovedades SET NombreTipoNovedad = @NombreTipoNovedad WHERE IdTipoNovedad = @IdTipoNovedad",
                              "@IdTipoNovedad", en.IdTipoNovedad, "@NombreTipoNovedad", en.NombreTipoNovedad)
    End Sub

    Public Sub CRMTiposNovedades_D(ByVal idTipoNovedad As String)
        ' The dynamic-field rows go first, so no row in CRMTiposNovedadesDinamicos is left naming
        ' a kind that no longer exists.
        CRMTiposNovedadesDinamicos_D(idTipoNovedad)
        EjecutarConParametros(_da, "DELETE FROM CRMTiposNovedades WHERE IdTipoNovedad = @IdTipoNovedad", "@IdTipoNovedad", idTipoNovedad)
    End Sub

    ''' <summary>
    ''' Links one dynamic field to a kind. Nothing here checks for an existing pair, so a repeated
    ''' call tries a second insert of the same IdTipoNovedad and IdNombreDinamico.
    ''' </summary>
    Public Sub CRMTiposNovedadesDinamicos_I(ByVal din As Brivitia.Entidades.CRMTipoNovedadDinamico)
        EjecutarConParametros(_da, "INSERT INTO CRMTiposNovedadesDinamicos (IdTipoNovedad, IdNombreDinamico) VALUES (@IdTipoNovedad, @IdNombreDinamico)",
                              "@IdTipoNovedad", din.IdTipoNovedad, "@IdNombreDinamico", din.IdNombreDinamico)
    End Sub

    ''' <summary>
    ''' Removes every dynamic field of the kind in one statement; CRMTiposNovedades_D calls it
    ''' before it deletes the kind itself.
    ''' </summary>
    Public Sub CRMTiposNovedadesDinamicos_D(ByVal idTipoNovedad As String)
        EjecutarConParametros(_da, "DELETE FROM CRMTiposNovedadesDinamicos WHERE IdTipoNovedad = @IdTipoNovedad", "@IdTipoNovedad", idTipoNovedad)
    End Sub

End Class
