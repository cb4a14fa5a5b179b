Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class VisitantesTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnVisitanteLeidoYGrabadoConservaSuDireccion()
        ' Locality 1 is inserted only when it is missing, so the test runs whether or not the
        ' database already has it.
        BaseSiClub.Ejecutar("INSERT INTO Localidades (IdLocalidad, NombreLocalidad) SELECT 1, 'Rosario' WHERE NOT EXISTS (SELECT 1 FROM Localidades WHERE IdLocalidad = 1)")
        Dim reglas As New Visitantes()
        Dim visitante As New Visitante With {.NroDocVisitante = 27333444, .NombreVisitante = "Sosa, Juan", .Direccion = "Mitre 250", .Telefono = "", .Celular = "",
                                             .CorreoElectronico = "", .FechaNacimiento = #2/3/1990#, .FechaAlta = #6/1/2025#, .Observacion = ""}
        visitante.TipoDocVisitante = New Brivitia.Reglas.TiposDocumento().GetUno("DNI")
        ' Only the id is set on the visitor's Localidad, which a new Visitante must already hold.
        visitante.Localidad.IdLocalidad = 1
        reglas.Insertar(visitante)

        Dim leido As Visitante = reglas.GetUno("DNI", 27333444)
        leido.Telefono = "4401234"
        ' Only the phone changes, and the address read back must survive Actualizar.
        reglas.Actualizar(leido)

        Assert.Equal("Mitre 250", reglas.GetUno("DNI", 27333444).Direccion)
    End Sub

End Class
