Public Class Localidades
    Inherits Brivitia.Reglas.Localidades

    ''' <summary>The locality, with the name of its province (an empty one when the id does not exist).</summary>
    Public Overloads Function GetUna(ByVal idLocalidad As Integer) As Brivitia.Entidades.Localidad
        Dim o As Brivitia.Entidades.Localidad = MyBase.GetUna(idLocalidad)
        Dim dt As DataTable = EjecutaConConexion(Function() Brivitia.SqlServer.ConsultarConParametros(da, "SELECT NombreProvincia FROM Provincias WHERE IdProvincia = @provincia", "@provincia", o.IdProvincia))
        o.NombreProvincia = If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString)
        Return o
    End Function

    ''' <summary>
    ''' Only a lookup that throws counts as not found and creates the locality with the given id
    ''' and name. If the base returns Nothing without throwing, nothing is inserted and Nothing
    ''' is returned.
    ''' </summary>
    Public Overloads Function GetUna(ByVal idLocalidad As Integer, ByVal nombre As String, ByVal nombreProvincia As String) As Brivitia.Entidades.Localidad
        Dim o As Brivitia.Entidades.Localidad = Nothing
        Dim ex1 As Exception = Nothing
        Dim ex2 As Exception = Nothing
        Try
            o = MyBase.GetUna(idLocalidad)
        Catch ex As Exception
            ex1 = ex
        End Try

        If o Is Nothing And ex1 IsNot Nothing Then 'no la encontró

            o = New Brivitia.Entidades.Localidad
            ' Every locality created here gets IdSucursal 1.
            o.IdSucursal = 1
            o.IdLocalidad = idLocalidad
            o.NombreLocalidad = nombre

            'ACLARACION: pido que la provincia exista previamente. Si no, no continuo
            Try
                o.IdProvincia = (New Provincias).GetIdPorNombre(nombreProvincia)
            Catch ex As Exception
                ex2 = ex
            End Try

            If ex2 IsNot Nothing Then
                'en parte, es el mismo error de antes. El buscar la provincia, debería dar error como el que dio antes. 
                'Pero lo muestro, por las dudas, para informar ambos errores
                Throw New Exception(ex1.Message & Environment.NewLine & ex2.Message)
            End If

            ' Reached only after the province was resolved.
            Insertar(o)

        End If

        Return o

    End Function

End Class
