' Reads and writes rows that pair an IdInmueble with an IdAdicional and a Monto, passing each
' statement to SqlServer.InmueblesAdicionales built on the class's shared DataAccess. Every write
' opens the connection, begins a transaction, runs its statements and commits. On any exception it
' rolls back and rethrows, and it closes the connection in Finally. Reads call the data layer or
' GetDataTable directly, with no transaction.
Option Explicit On
Option Strict On
Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades
Imports System.Text

Public Class InmueblesAdicionales
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "InmueblesAdicionales"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' Me.New() sets NombreEntidad first, then the given DataAccess replaces the one it created, so
    ''' this object shares the caller's instance.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.InmueblesAdicionales(Me.da)
        Return da.InmueblesAdicionales_GA()
    End Function

    ''' <summary>
    ''' The cast runs before the Try, so a wrong entity type throws before anything is opened. A
    ''' TipoSP value that matches no Case runs no call but still commits.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim ent As InmuebleAdicional = CType(entidad, InmuebleAdicional)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.InmueblesAdicionales(Me.da)
            Select Case tipo
                Case TipoSP._I
                    sql.InmueblesAdicionales_I(ent.IdInmueble, ent.IdAdicional, ent.Monto)
                Case TipoSP._U
                    sql.InmueblesAdicionales_U(ent.IdInmueble, ent.IdAdicional, ent.Monto)
                Case TipoSP._D
                    sql.InmueblesAdicionales_D(ent.IdInmueble, ent.IdAdicional)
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
    ''' Cells are read by the InmuebleAdicional.Columnas member names and parsed from text, so a
    ''' DBNull or non-numeric cell makes Parse throw.
    ''' </summary>
    Private Sub CargarUno(ByVal o As InmuebleAdicional, ByVal dr As DataRow)
        With o
            .IdInmueble = Int32.Parse(dr(InmuebleAdicional.Columnas.IdInmueble.ToString).ToString)
            .IdAdicional = Int32.Parse(dr(InmuebleAdicional.Columnas.IdAdicional.ToString).ToString)
            .Monto = Decimal.Parse(dr(InmuebleAdicional.Columnas.Monto.ToString).ToString)
        End With
    End Sub


    ''' <summary>
    ''' All updates share one transaction, so an error on any entry rolls back the updates already
    ''' made. An empty list commits with no call made.
    ''' </summary>
    Public Sub ValorInmueblesAdicionales(ByVal adicionalinmuebles As List(Of Brivitia.SiCAP.Entidades.InmuebleAdicional))
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.InmueblesAdicionales(Me.da)
            For Each ent As Brivitia.SiCAP.Entidades.InmuebleAdicional In adicionalinmuebles
                sql.InmueblesAdicionales_U(ent.IdInmueble, ent.IdAdicional, ent.Monto)
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    ''' <summary>
    ''' When no row matches, this returns a new, unfilled InmuebleAdicional rather than throwing.
    ''' Only the first row is used.
    ''' </summary>
    Public Function GetUno(ByVal idInmueble As Integer, ByVal idAdicional As Integer) As InmuebleAdicional
        Dim dt As DataTable = New SqlServer.InmueblesAdicionales(da).InmueblesAdicionales_G1(idInmueble, idAdicional)
        Dim o As New InmuebleAdicional
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        End If
        Return o
    End Function

    Public Sub GrabarInmueblesAdicionales(ByVal listado As DataTable)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sql As New Brivitia.SiCAP.SqlServer.InmueblesAdicionales(Me.da)
            ' This call shares the transaction with the inserts below, so a bad row rolls it back
            ' too. An empty listado commits with only this call made.
            sql.InmueblesAdicionales_DTodos()
            For Each row As DataRow In listado.Rows
                ' listado must have columns named IdInmueble, IdAdicional and Monto whose text
                ' parses.
                sql.InmueblesAdicionales_I(Int32.Parse(row("IdInmueble").ToString()), Int32.Parse(row("IdAdicional").ToString()), Decimal.Parse(row("Monto").ToString()))
            Next

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Function GetAdicionales(idInmueble As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            ' Monto comes from AL, the AdicionalesLiquidacion row, not from the amount stored on
            ' the InmueblesAdicionales link.
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto ")
            .AppendLine(" FROM InmueblesAdicionales IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString)
            .AppendLine(" ORDER BY IA.IdAdicional")
        End With
        Return da.GetDataTable(strSQL.ToString)
    End Function

    ''' <summary>
    ''' Uses the same join as GetAdicionales, adds ModificaImporte, CantidadCuotas and CuotaActual
    ''' from AL, and leaves out the row with IdAdicional 100.
    ''' </summary>
    Public Function GetAdicionalesSinAutomaticos(idInmueble As Integer) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT IA.IdAdicional, AL.NombreAdicional, AL.Monto, AL.ModificaImporte, AL.CantidadCuotas, AL.CuotaActual")
            .AppendLine(" FROM InmueblesAdicionales IA ")
            .AppendLine(" INNER JOIN AdicionalesLiquidacion AL on AL.IdAdicional = IA.IdAdicional ")
            .AppendLine(" WHERE IA.IdInmueble = " & idInmueble.ToString)
            .AppendLine("   AND IA.IdAdicional <> 100 ")
            .AppendLine(" ORDER BY IA.IdAdicional")
        End With
        Return da.GetDataTable(strSQL.ToString)
    End Function

End Class
