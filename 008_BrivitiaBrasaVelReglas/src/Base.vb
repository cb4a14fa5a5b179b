''' <summary>
''' Base of BrasaVel's rule classes: the framework's Base (TipoSP, NombreEntidad, da), with the
''' operations that BrasaVel's entities and searches pass in.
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

End Class
