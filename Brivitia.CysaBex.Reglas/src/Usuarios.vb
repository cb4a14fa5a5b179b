Imports Brivitia.Reglas
Imports Brivitia.Entidades
Public Class Usuarios
    Inherits Brivitia.Reglas.Usuarios

    Public Sub New() 'sobreescribo solo para indicar que es nueva
    End Sub

    ''' <summary>
    ''' Checks the permission against the branch returned by EstoyEn. Because this uses Shadows,
    ''' calls through a base-type reference run the base version.
    ''' </summary>
    Public Shadows Function TienePermisos(usuario As String, funcion As String) As Boolean
        '(indica quien tiene acceso y a quien no)
        Dim s As Sucursal
        Dim rs As New Brivitia.Reglas.Sucursales
        s = rs.EstoyEn(False)
        Return MyBase.TienePermisos(usuario, s.Id, funcion)
    End Function

    Public Shadows Function EsValido(usuario As String, password As String) As Boolean
        'para que lea la tabla de usuarios de su estructura
        Return MyBase.EsValido(usuario, password)
    End Function

End Class
