''' <summary>
''' Base of BrasaVel's rule classes: the framework's Base (TipoSP, NombreEntidad, da), with the
''' operations that BrasaVel's entities and searches pass in. The framework's screens call the
''' framework's operations; these hand them on to BrasaVel's.
''' </summary>
Public Class Base
    Inherits Brivitia.Reglas.Base

    Public Overridable Overloads Sub Insertar(ByVal entidad As Entidades.Entidad)
        MyBase.Insertar(entidad)
    End Sub

    Public Overridable Overloads Sub Actualizar(ByVal entidad As Entidades.Entidad)
        MyBase.Actualizar(entidad)
    End Sub

    Public Overridable Overloads Sub Borrar(ByVal entidad As Entidades.Entidad)
        MyBase.Borrar(entidad)
    End Sub

    Public Overridable Overloads Function Buscar(ByVal entidad As Entidades.Buscar) As DataTable
        Throw New NotSupportedException(NombreEntidad & ": no admite búsquedas.")
    End Function

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Insertar(DirectCast(entidad, Entidades.Entidad))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Actualizar(DirectCast(entidad, Entidades.Entidad))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Borrar(DirectCast(entidad, Entidades.Entidad))
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return Buscar(New Entidades.Buscar With {.Columna = entidad.Columna, .Valor = entidad.Valor})
    End Function

End Class
