' Business-layer controller for document-control types that forwards reads and writes to a
' stored-procedure wrapper built over the da field. Insert, update and delete all go through one
' private routine that opens the connection, starts a transaction, calls the matching procedure,
' then commits or rolls back before closing. Reads return either raw DataTables or
' TipoDocumentoControl objects filled row by row by one shared mapper. A new wrapper is created on
' each call, but every one reuses the same da, so connection and transaction state live in that
' object.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades

Public Class TiposDocumentosControl
    Inherits Base

#Region "Métodos"

    ''' <summary>
    ''' Sets the entity name and a default DataAccess; the overloaded constructor runs this first
    ''' and then replaces da.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "TiposDocumentosControl"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Lets callers pass in an existing DataAccess to share it; the default one created by Me.New()
    ''' is replaced straight away.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Interfase"

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' Passes the column and the value as text; Valor must not be Nothing, or ToString throws.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Buscar) As DataTable
        Return (New SqlServer.TiposDocumentosControl(da).Buscar(entidad.Columna, entidad.Valor.ToString()))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return (New SqlServer.TiposDocumentosControl(da).TiposDocumentosControl_GA())
    End Function


#End Region

#Region "Métodos Generador"
    ''' <summary>
    ''' The cast runs before the Try, so a wrong entity type throws InvalidCastException without
    ''' opening a connection. Delete sends only the id.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidad, ByVal tipo As TipoSP)
        Dim c As TipoDocumentoControl = CType(entidad, TipoDocumentoControl)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.TiposDocumentosControl(da)

            Select Case tipo
                Case TipoSP._I
                    sp.TiposDocumentosControl_I(c.IdTipoDocumentoControl _
                        , c.NombreTipoDocumentoControl _
                        , c.Tipo
                        )
                Case TipoSP._U
                    sp.TiposDocumentosControl_U(c.IdTipoDocumentoControl _
                        , c.NombreTipoDocumentoControl _
                        , c.Tipo
                        )
                Case TipoSP._D
                    sp.TiposDocumentosControl_D(c.IdTipoDocumentoControl)
            End Select

            da.CommitTransaction()
        Catch ex As Exception
            ' Any failure in the procedure call undoes the transaction and rethrows it; Finally
            ' closes the connection on both paths.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Private Sub CargarUna(ByVal o As TipoDocumentoControl, ByVal dr As DataRow)
        With o
            ' Integer.Parse throws if the id column is empty or not numeric, while a DBNull in the
            ' text columns becomes an empty string.
            o.IdTipoDocumentoControl = Integer.Parse(dr(TipoDocumentoControl.Columnas.IdTipoDocumentoControl.ToString()).ToString())
            .NombreTipoDocumentoControl = dr(TipoDocumentoControl.Columnas.NombreTipoDocumentoControl.ToString()).ToString()
            .Tipo = dr(TipoDocumentoControl.Columnas.Tipo.ToString()).ToString()
        End With
    End Sub

    ''' <summary>
    ''' Returns an empty list, not Nothing, when GetAll yields no rows.
    ''' </summary>
    Public Function GetTodos() As List(Of TipoDocumentoControl)
        Dim dt As DataTable = Me.GetAll()
        Dim o As TipoDocumentoControl
        Dim l As New List(Of TipoDocumentoControl)

        For Each dr As DataRow In dt.Rows
            o = New TipoDocumentoControl()
            CargarUna(o, dr)
            l.Add(o)
        Next

        Return l
    End Function

    Public Function GetUna(ByVal IdTipoDocumentoControl As Integer) As TipoDocumentoControl
        Dim dt As DataTable = (New SqlServer.TiposDocumentosControl(da).TiposDocumentosControl_G1(IdTipoDocumentoControl))
        Dim o As New TipoDocumentoControl()

        ' Only the first row is mapped; when there are no rows, an exception is thrown instead of
        ' returning an empty object.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Marca de Vehiculo.")
        End If

        Return (o)
    End Function

    ''' <summary>
    ''' Runs the same query as GetUna but returns the table unmapped, possibly with no rows.
    ''' </summary>
    Public Function Get1(ByVal IdTipoDocumentoControl As Integer) As DataTable
        Dim dt As DataTable = (New SqlServer.TiposDocumentosControl(da).TiposDocumentosControl_G1(IdTipoDocumentoControl))
        Return (dt)
    End Function

    Public Function GetPorNombre(ByVal NombreTipoDocumentoControl As String) As DataTable
        Dim dt As DataTable = (New SqlServer.TiposDocumentosControl(da).GetPorNombre(NombreTipoDocumentoControl))
        Return (dt)
    End Function

    Public Function GetIdMaximo() As Integer

        Dim dt As DataTable = (New SqlServer.TiposDocumentosControl(da).TiposDocumentosControl_GetIdMaximo)

        ' Both an empty result and a null maximo, whose ToString is empty, leave this at 0.
        Dim maximo As Integer = 0

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
                maximo = Integer.Parse(dt.Rows(0)("maximo").ToString())
            End If
        End If

        Return maximo

    End Function

    ''' <summary>
    ''' Returns the wrapper's filtered table as it is, with no mapping and no check for rows.
    ''' </summary>
    Public Function GetPorTipo(ByVal Tipo As String) As DataTable
        Dim dt As DataTable = (New SqlServer.TiposDocumentosControl(da).GetPorTipo(Tipo))
        Return (dt)



    End Function
#End Region


End Class
