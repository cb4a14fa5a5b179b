' Links a customer to a route for a given day and visiting order, as a serializable entity. Ruta
' and Cliente are created empty on first read, so they never read as Nothing. Dia holds a plain
' Integer rather than a Dias value, so nothing limits it to 1 to 7.
Imports Brivitia.Entidades
Imports System.Runtime.Serialization
<DataContract()> _
Public Class RutaCliente
    Inherits Entidad

    Private _ruta As Ruta
    Private _cliente As Cliente
    Private _dia As Integer
    Private _orden As Integer

    Enum Columnas
        IdRuta
        IdCliente
        Dia
        Orden
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so a Dia of 0 matches no member; Otro takes 7 in place of a Sunday
    ''' entry.
    ''' </summary>
    Enum Dias
        Lunes = 1
        Martes = 2
        Miercoles = 3
        Jueves = 4
        Viernes = 5
        Sabado = 6
        Otro = 7
    End Enum

    ''' <summary>
    ''' Created empty on first read, so code reading Ruta.IdRuta of a new link gets 0 rather than an
    ''' error.
    ''' </summary>
    <DataMember()> _
    Public Property Ruta As Ruta
        Get
            If _ruta Is Nothing Then
                _ruta = New Ruta
            End If
            Return _ruta
        End Get
        Set(ByVal value As Ruta)
            _ruta = value
        End Set
    End Property

    <DataMember()> _
    Public Property Cliente As Cliente
        Get
            If _cliente Is Nothing Then
                _cliente = New Cliente
            End If
            Return _cliente
        End Get
        Set(ByVal value As Cliente)
            _cliente = value
        End Set
    End Property

    <DataMember()> _
    Public Property Dia As Integer
        Get
            Return _dia
        End Get
        Set(ByVal value As Integer)
            _dia = value
        End Set
    End Property

    <DataMember()> _
    Public Property Orden As Integer
        Get
            Return _orden
        End Get
        Set(ByVal value As Integer)
            _orden = value
        End Set
    End Property


End Class
