Imports System.Globalization
Imports System.Threading
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

''' <summary>
''' Joins the siclub collection, whose shared BaseSiClub creates the database and signs in the user
''' before any test here runs.
''' </summary>
<Collection("siclub")>
Public Class CategoriasSociosTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnaCuotaConCentavosSeGrabaConLaComaDecimalDeLaCultura()
        ' Category 951 is removed first so a rerun against the same database can insert it again.
        BaseSiClub.Ejecutar("DELETE FROM CategoriasSocios WHERE IdCategoriaSocio = 951")
        Dim cultura As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' es-AR writes decimals with a comma; the previous culture is restored in Finally either
        ' way.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-AR")
        Try
            Call New CategoriasSocios().Insertar(New CategoriaSocio With {.IdCategoriaSocio = 951, .NombreCategoriaSocio = "Juvenil", .ImporteCuota = 1250.75D, .DetalleExtra = ""})
        Finally
            Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal(1250.75D, CDec(BaseSiClub.Consultar("SELECT ImporteCuota FROM CategoriasSocios WHERE IdCategoriaSocio = 951").Rows(0)(0)))
    End Sub

End Class
