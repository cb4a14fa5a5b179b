' Reads and writes named parameter values through one CysaBex.Reglas.Parametros instance created
' in the constructor. Only Buscar and GetAll are overridden, so Insertar, Actualizar and Borrar
' fall through to BaseCliente and throw. Values change only through SetValor.
Imports Brivitia.CysaBex.Entidades

Public Class Parametros
    Inherits BaseCliente

    Private _reglas As CysaBex.Reglas.Parametros

    Public Sub New()
        _reglas = New CysaBex.Reglas.Parametros()
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    Public Function GetValor(idParametro As String) As String
        Return _reglas.GetValor(idParametro)
    End Function

    ''' <summary>The value of the parameter, or porDefecto when it does not exist.</summary>
    Public Function GetValorPD(idParametro As String, porDefecto As String) As String
        Return _reglas.GetValorPD(idParametro, porDefecto)
    End Function

    ''' <summary>
    ''' Writes by parameter id and string value straight through to the rules, with no checks in
    ''' this class.
    ''' </summary>
    Public Sub SetValor(idParametro As String, ValorParametro As String)
        _reglas.SetValor(idParametro, ValorParametro)
    End Sub


End Class
