Imports Brivitia.Datos

''' <summary>
''' Base of the SiCAP rules: the shared Brivitia.Reglas.Base (its da, TipoSP, AccionesSiNoExisteRegistro and
''' helpers) with the record operations taking SiCAP's own Entidad and Buscar, which the rules override. A
''' call made through the shared signatures with a SiCAP entity reaches the SiCAP override.
''' </summary>
Public Class Base
    Inherits Brivitia.Reglas.Base

    ''' <summary>Suffixes of the write statements of an entity (NombreEntidad & PrefijoInsert is Personas_I).</summary>
    Protected Const PrefijoInsert As String = "_I"
    Protected Const PrefijoUpdate As String = "_U"
    Protected Const PrefijoDelete As String = "_D"

    ''' <summary>The connection the rules use: the program's one (connection string Brivitia of its .config).</summary>
    Protected ReadOnly Property CadenaSegura As String
        Get
            Return "Brivitia"
        End Get
    End Property

    ''' <summary>
    ''' The DataAccess of this rule (the connection named by cadena is the program's one); a rule made without one gets
    ''' its own on first use.
    ''' </summary>
    Protected Function DataServer(Optional ByVal cadena As String = Nothing) As DataAccess
        If da Is Nothing Then da = New DataAccess()
        Return da
    End Function

    ''' <summary>The rule itself, whose GetDataAccess hands its DataAccess out.</summary>
    Protected ReadOnly Property DataService As Base
        Get
            Return Me
        End Get
    End Property

    Friend Function GetDataAccess(ByVal cadena As String) As DataAccess
        Return DataServer(cadena)
    End Function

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
        Return MyBase.Buscar(entidad)
    End Function

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        If TypeOf entidad Is Entidades.Entidad Then Insertar(CType(entidad, Entidades.Entidad)) Else MyBase.Insertar(entidad)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        If TypeOf entidad Is Entidades.Entidad Then Actualizar(CType(entidad, Entidades.Entidad)) Else MyBase.Actualizar(entidad)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        If TypeOf entidad Is Entidades.Entidad Then Borrar(CType(entidad, Entidades.Entidad)) Else MyBase.Borrar(entidad)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        If TypeOf entidad Is Entidades.Buscar Then Return Buscar(CType(entidad, Entidades.Buscar))
        Dim b As New Entidades.Buscar With {.Columna = entidad.Columna, .Valor = entidad.Valor}
        Return Buscar(b)
    End Function

End Class
