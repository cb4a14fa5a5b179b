' Holds one stored document as a serializable entity derived from Entidad, with a numeric id, a
' name, a group label, a decimal version and the file's raw bytes, each kept in a private field
' behind a DataMember property. The two nested enums only number things: Columnas gives each of
' the five properties a position, and Grupos defines a single group.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

#Region "Documento"
''' <summary>Tabla Documento</summary>
<DataContract()>
Public Class Documento
    Inherits Entidad


    Private _idDocumento As Int32

    <DataMember()>
    Public Property idDocumento() As Int32
        Get
            Return Me._idDocumento
        End Get
        Set(ByVal value As Int32)
            Me._idDocumento = value
        End Set
    End Property

    Private _Nombre As String
    <DataMember()>
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As String)
            Me._Nombre = value
        End Set
    End Property

    Private _Grupo As String
    <DataMember()>
    Public Property Grupo() As String
        Get
            Return Me._Grupo
        End Get
        Set(ByVal value As String)
            Me._Grupo = value
        End Set
    End Property

    Private _Version As Decimal
    <DataMember()>
    Public Property Version() As Decimal
        Get
            Return Me._Version
        End Get
        Set(ByVal value As Decimal)
            Me._Version = value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back this same array reference, so a caller that changes bytes in the
    ''' returned array changes this entity's content too.
    ''' </summary>
    Private _documento() As Byte
    <DataMember()>
    Public Property documento() As Byte()
        Get
            Return Me._documento
        End Get
        Set(ByVal value As Byte())
            Me._documento = value
        End Set
    End Property

    ''' <summary>
    ''' Positions follow declaration order, from idDocumento as 0 to Documento as 4.
    ''' </summary>
    Public Enum Columnas As Integer
        ''' <summary>Columna idDocumento </summary>
        idDocumento = 0
        ''' <summary>Columna Nombre </summary>
        Nombre = 1
        ''' <summary>Columna Grupo </summary>
        Grupo = 2
        ''' <summary>Columna Version </summary>
        [Version] = 3
        ''' <summary>Columna documento </summary>
        [Documento] = 4
    End Enum

    ''' <summary>
    ''' Only one member exists, and its value 0 is also the default of an unset Integer.
    ''' </summary>
    Public Enum Grupos As Integer
        Documentos = 0
    End Enum
End Class
#End Region
