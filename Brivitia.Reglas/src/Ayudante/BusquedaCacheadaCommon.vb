Namespace Ayudante

    ''' <summary>
    ''' A lookup table read once and kept: every row as an entity (TablaSimple.Cargar fills them).
    ''' </summary>
    Public Class BusquedaCacheadaCommon(Of T As {Brivitia.Entidades.Entidad, New})

        ''' <summary>
        ''' The query that GetTodos runs on its first call. It is fixed when the instance is built.
        ''' </summary>
        Private ReadOnly _sql As String
        ''' <summary>
        ''' Stays Nothing until the first GetTodos call. After that, every caller receives this same
        ''' list.
        ''' </summary>
        Private _todos As List(Of T)

        Public Sub New(ByVal sql As String)
            _sql = sql
        End Sub

        ''' <summary>
        ''' The first call reads through a new DataAccess of its own, not through any rule's da.
        ''' Later calls return the kept list, so rows changed in the table afterwards are not seen.
        ''' </summary>
        Public Function GetTodos() As List(Of T)
            If _todos Is Nothing Then
                Dim da As New Brivitia.Datos.DataAccess()
                Dim dt As DataTable = da.GetDataTable(_sql)
                Dim lista As New List(Of T)
                For Each dr As DataRow In dt.Rows
                    Dim o As New T
                    TablaSimple(Of T).Cargar(o, dr)
                    lista.Add(o)
                Next
                ' The list is assigned only after every row has loaded. If reading or loading
                ' throws, _todos stays Nothing and the next call reads again.
                _todos = lista
            End If
            Return _todos
        End Function

    End Class

End Namespace
