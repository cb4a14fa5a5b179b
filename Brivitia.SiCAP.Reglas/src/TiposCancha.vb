' Business rules for court types, each a numeric id and a name. Writes go through EjecutaSP inside
' a transaction on the DataAccess. Reads call the SqlServer TiposCancha data class directly, and
' CargarUna maps rows by column name into TipoCancha objects for GetTodos and GetUna.
' TieneCanchasAsociadas exposes the data class's check for courts that use a type; Borrar itself
' makes no such check.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Datos
Imports Brivitia.Datos
Imports Brivitia.SiCAP.SqlServer

Public Class TiposCancha
    Inherits Base
#Region "Constructor"

    Public Sub New()
        NombreEntidad = "TiposCancha"
        da = New DataAccess

    End Sub

    Public Sub New(accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Abstractos N2"

    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(entidad As Entidades.Buscar) As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
        dt = daIns.Buscar(entidad.Columna, entidad.Valor.ToString)
        Return dt
    End Function

    Public Overrides Function GetAll() As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
        dt = daIns.TiposCancha_GA()
        Return dt
    End Function

#End Region

#Region "Aplicar SP"

    ''' <summary>
    ''' Casts to TipoCancha before the connection opens. Delete sends only the id, while insert and
    ''' update send the id and the name. On error the transaction rolls back and the exception is
    ''' rethrown, and Finally always closes the connection.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidades.Entidad, tipo As TipoSP)

        Dim esimp As TipoCancha = DirectCast(entidad, TipoCancha)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
            Select Case tipo
                Case TipoSP._I
                    daIns.TiposCancha_I(esimp.idTipoCancha, esimp.NombreTipoCancha)
                Case TipoSP._U
                    daIns.TiposCancha_U(esimp.idTipoCancha, esimp.NombreTipoCancha)
                Case TipoSP._D
                    daIns.TiposCancha_D(esimp.idTipoCancha)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Looks up columns by the names of the TipoCancha.Columnas members, so renaming a member
    ''' changes which column is read. The id must parse as an integer.
    ''' </summary>
    Private Sub CargarUna(o As TipoCancha, dr As DataRow)
        With o
            o.idTipoCancha = Integer.Parse(dr(TipoCancha.Columnas.idTipoCancha.ToString).ToString)
            .NombreTipoCancha = dr(TipoCancha.Columnas.NombreTipoCancha.ToString).ToString()

        End With
    End Sub

#End Region

#Region "Reglas de Negocios"
    Public Function TieneCanchasAsociadas(ByVal idTipoCancha As Integer) As Boolean
        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
        Return daIns.TieneCanchasAsociadas(idTipoCancha)
    End Function
#End Region


#Region "Metodos Generador Listas"

    ' Esta funcion devuelve una lista de Tipos Cancha...
    Public Function GetTodos() As List(Of TipoCancha)

        ' An empty table yields an empty list, and a row whose id fails to parse stops the whole
        ' call.
        Dim dt As DataTable = GetAll()
        Dim o As TipoCancha
        Dim lista As New List(Of TipoCancha)

        For Each dr As DataRow In dt.Rows

            o = New TipoCancha()
            CargarUna(o, dr)

            lista.Add(o)

        Next

        Return lista

    End Function

    ' Esta funcion Devuelve una entidad TiposCancha, cargada con el contenido de una fila de la tabla TiposCancha(Configuraciones)...
    Public Function GetUna(ByVal idTipoCancha As Integer) As TipoCancha

        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
        dt = daIns.TiposCancha_G1(idTipoCancha)
        Dim o As New TipoCancha

        ' Throws when no row matches the id; any extra rows are ignored.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Tipo de Cancha")
        End If

        Return o

    End Function

    ' Esta funcion Devuelve un DataTable respecto de una TiposCancha (Configuraciones)...
    Public Function Get1(ByVal TiposCancha As Integer) As DataTable

        ' Returns the raw table for the id; unlike GetUna, it does not throw itself when nothing
        ' matches.
        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)

        Return daIns.TiposCancha_G1(TiposCancha)

    End Function

    ' Esta funcion Devuelve un DataTable respecto de una TiposCancha (Configuraciones)...
    Public Function GetPorNombre(ByVal NombreTipoCancha As String) As DataTable

        Dim daIns As New Brivitia.SiCAP.SqlServer.TiposCancha(da)

        Return daIns.GetPorNombre(NombreTipoCancha)

    End Function
#End Region

#Region "Codigo Reserva"

    ''' <summary>
    ''' Follows the same rule as the other GetIdMaximo methods: 0 for no row or an empty maximo,
    ''' otherwise the parsed integer.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim daInm As New Brivitia.SiCAP.SqlServer.TiposCancha(da)
        Dim dt As DataTable
        Dim cant As Integer = 0

        dt = daInm.TipoCancha_GetIdMaximo()

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                cant = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If

        Return cant
    End Function
#End Region

End Class
