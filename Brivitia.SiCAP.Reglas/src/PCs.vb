Imports Brivitia.SiCAP.Datos
Imports Brivitia.Datos
Imports System.Collections.Generic
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer
Imports Brivitia.Ayudantes
''' <summary>
''' Rules for gatehouse workstations, keyed by NombrePC, each tied to one gatehouse with its
''' connection flags.
''' </summary>
Public Class PCs : Inherits Reglas.Base

#Region "Constructor"

    Public Sub New()
        NombreEntidad = "PCs"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() runs first and creates its own DataAccess, which is then replaced by the supplied
    ''' one. Every object built here from da, including the Porterias rules in CargarUna, then uses
    ''' the caller's connection.
    ''' </summary>
    Public Sub New(accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Abstractos"

    ''' <summary>
    ''' Insert, update and delete all go through EjecutaSP. It casts to PC, so any other entity type
    ''' throws InvalidCastException.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' Column and value reach the data layer as text. A Nothing Valor makes ToString throw before
    ''' any query runs.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Entidades.Buscar) As DataTable
        Dim dt As DataTable
        Dim daPCs As New Brivitia.SiCAP.SqlServer.PCs(da)
        dt = daPCs.Buscar(entidad.Columna, entidad.Valor.ToString)
        Return dt
    End Function

    Public Overrides Function GetAll() As DataTable
        Dim daPCs As New Brivitia.SiCAP.SqlServer.PCs(da)
        Dim dt As DataTable
        dt = daPCs.PCs_GA()
        Return dt
    End Function
#End Region

#Region "SP"

    ''' <summary>
    ''' Each change runs in its own transaction, rolled back and rethrown on failure. Delete
    ''' identifies the workstation by NombrePC alone.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidades.Entidad, tipo As TipoSP)
        ' The cast sits before the Try, so a wrong entity type fails before the connection opens
        ' and no rollback or close is attempted.
        Dim esta As PC = DirectCast(entidad, PC)
        Try
            da.OpenConection()
            da.BeginTransaction()

            ' This is given the same DataAccess that holds the transaction begun above.
            Dim daPCs As New Brivitia.SiCAP.SqlServer.PCs(da)

            Select Case tipo
                Case TipoSP._I
                    ' Insert and update read the gatehouse id through esta.Porteria. A missing
                    ' gatehouse throws inside the Try and rolls back.
                    daPCs.PCs_I(esta.NombrePC, esta.Porteria.IdPorteria, esta.PermiteConectar, esta.ConectaAutmaticamente)
                Case TipoSP._U
                    daPCs.PCs_U(esta.NombrePC, esta.Porteria.IdPorteria, esta.PermiteConectar, esta.ConectaAutmaticamente)
                Case TipoSP._D
                    daPCs.PCs_D(esta.NombrePC)
            End Select

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            ' Runs after both commit and rollback, so the connection is closed on every path
            ' inside the Try.
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Obtencion"

    ''' <summary>
    ''' Each row costs one extra query to load its gatehouse. Both flags must hold text that
    ''' Boolean.Parse accepts.
    ''' </summary>
    Private Sub CargarUna(ByVal o As Brivitia.SiCAP.Entidades.PC, ByVal dr As DataRow)
        With o
            .NombrePC = dr(PC.Columnas.NombrePC.ToString).ToString
            .Porteria = New Brivitia.SiCAP.Reglas.Porterias(da).GetUna(dr(PC.Columnas.idPorteria.ToString).ToString)
            ' Boolean.Parse takes "True" or "False" in any case. A stored 1 or 0 read as text
            ' would throw FormatException.
            .PermiteConectar = Boolean.Parse(dr(PC.Columnas.PermiteConectar.ToString).ToString)
            .ConectaAutmaticamente = Boolean.Parse(dr(PC.Columnas.ConectaAutmaticamente.ToString).ToString)
        End With
    End Sub

    Public Function GetTodos() As List(Of Brivitia.SiCAP.Entidades.PC)
        ' With no rows the result is an empty list, never Nothing.
        Dim dt As DataTable = GetAll()
        Dim o As Brivitia.SiCAP.Entidades.PC
        Dim lista As New List(Of Brivitia.SiCAP.Entidades.PC)

        For Each dr As DataRow In dt.Rows

            o = New Brivitia.SiCAP.Entidades.PC()
            CargarUna(o, dr)

            lista.Add(o)

        Next

        Return lista

    End Function

    ''' <summary>
    ''' Throws when no workstation has that name.
    ''' </summary>
    Public Function GetUna(ByVal nombrePC As String) As PC
        Dim dt As DataTable
        Dim daPCs As New Brivitia.SiCAP.SqlServer.PCs(da)
        dt = daPCs.PCs_G1(nombrePC)
        Dim o As New PC

        ' Only the first row is loaded if the query returns several.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la PC.")
        End If

        Return o
    End Function

#End Region

End Class
