' Loads a text reader into a list of ArchivoPDADatos entries, one per line, by handing each raw
' line to ArchivoPDADatos.GetDato. Datos creates its list lazily on first read.
Imports System.IO

Public Class ArchivoPDA


#Region "Atributos"
    Private _datos As List(Of ArchivoPDADatos)
#End Region

#Region "Propiedades"

    Public Property Datos As List(Of ArchivoPDADatos)
        Get
            If _datos Is Nothing Then _datos = New List(Of ArchivoPDADatos)
            Return _datos
        End Get
        Set(value As List(Of ArchivoPDADatos))
            _datos = value
        End Set
    End Property

#End Region

#Region "Constructores De la Clase"
#End Region

#Region "Métodos Públicos Persistentes"

    ''' <summary>
    ''' Reads until ReadLine returns Nothing, so an empty reader adds nothing, and each call appends
    ''' to existing entries.
    ''' </summary>
    Public Function GetInfo(ByVal archivoFisico As StreamReader) As ArchivoPDA
        Dim linea As String = archivoFisico.ReadLine
        Do While Not linea Is Nothing
            Datos.Add(New ArchivoPDADatos().GetDato(linea))
            linea = archivoFisico.ReadLine
        Loop
        Return Me


    End Function

#End Region

End Class
