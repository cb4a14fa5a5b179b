' Manages MotivoRetiro records through SqlServer.MotivosRetiros, which is given the DataAccess
' held in da. Insert, update and delete all go through EjecutaSP, which owns the connection and
' transaction for one write. Reads go straight to the data layer, and CargarUno maps each DataRow
' into a MotivoRetiro for GetUno and GetTodas.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades

Public Class MotivosRetiros
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "MotivosRetiros"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Lets another rule class pass in its own DataAccess, so both classes work through the same
    ''' connection object.
    ''' </summary>
    Friend Sub New(accesoDatos As DataAccess)
        MyBase.NombreEntidad = "MotivosRetiros"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New Brivitia.CysaBex.SqlServer.MotivosRetiros(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New Brivitia.CysaBex.SqlServer.MotivosRetiros(da).MotivosRetiros_GA()

    End Function
    ''' <summary>
    ''' Returns the highest idMotivoRetiro, or 0 when the table has no rows, because MAX then yields
    ''' NULL and the parse is skipped. With ids 1, 4 and 9 it returns 9. The value is returned as
    ''' read and is not incremented.
    ''' </summary>
    Public Function GetCodigoMaximo() As Integer
        Dim sql As New StringBuilder("")
        sql.Length = 0
        With sql
            .Append("SELECT MAX(idMotivoRetiro) AS Maximo")
            .Append(" FROM MotivosRetiros")

        End With

        Dim dt As DataTable = da.GetDataTable(sql.ToString)
        Dim i As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString()) Then
            i = Integer.Parse(dt.Rows(0).Item("Maximo").ToString())
        End If
        Return i
    End Function

    ''' <summary>
    ''' The cast runs before the connection opens, so a non-MotivoRetiro entity fails without
    ''' touching the database. Delete needs only the id. Any failure rolls back and rethrows, and
    ''' the connection is closed on every path.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidad, tipo As TipoSP)
        Try
            Dim o As MotivoRetiro = DirectCast(entidad, MotivoRetiro)

            da.OpenConection()
            da.BeginTransaction()
            Dim _MotivosRetiros As New SqlServer.MotivosRetiros(da)
            Select Case tipo
                Case TipoSP.Insertar
                    _MotivosRetiros.MotivosRetiros_I(o.IdMotivoRetiro, o.NombreMotivoRetiro)
                Case TipoSP.Actualizar
                    _MotivosRetiros.MotivosRetiros_U(o.IdMotivoRetiro, o.NombreMotivoRetiro)

                Case TipoSP.Borrar
                    _MotivosRetiros.MotivosRetiros_D(o.IdMotivoRetiro)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Columns are looked up by the names of the MotivoRetiro.Columnas members. Int32.Parse throws
    ''' if the id text is not an integer.
    ''' </summary>
    Private Sub CargarUno(o As MotivoRetiro, dr As DataRow)
        With o
            o.IdMotivoRetiro = Int32.Parse(dr(MotivoRetiro.Columnas.IdMotivoRetiro.ToString()).ToString())
            .NombreMotivoRetiro = (dr(MotivoRetiro.Columnas.NombreMotivoRetiro.ToString()).ToString())
        End With
    End Sub

    ''' <summary>
    ''' When no row matches, this returns a new MotivoRetiro in its constructed state rather than
    ''' Nothing or an exception.
    ''' </summary>
    Public Function GetUno(idMotivoRetiro As Int32) As MotivoRetiro
        Dim dt As DataTable = New SqlServer.MotivosRetiros(da).MotivosRetiros_G1(idMotivoRetiro)
        Dim o As New MotivoRetiro()
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dt.Rows(0))
        Else
            '-- No hay ningun registro.
        End If
        Return o
    End Function

    ''' <summary>
    ''' Builds one MotivoRetiro per GetAll row, in row order. An empty table gives an empty list.
    ''' </summary>
    Public Function GetTodas() As List(Of MotivoRetiro)
        Dim laLista As DataTable = GetAll()
        Dim res As New List(Of MotivoRetiro)()
        For Each dr As DataRow In laLista.Rows
            Dim o As New MotivoRetiro()
            CargarUno(o, dr)
            res.Add(o)
        Next

        Return res
    End Function

End Class
