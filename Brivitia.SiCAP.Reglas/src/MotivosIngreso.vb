' Business rules for entry reasons, built like the other rule classes. Insertar, Actualizar and
' Borrar all go through EjecutaSP, which runs a single stored-procedure call inside a transaction
' on da and then commits, or rolls back and rethrows. Reads either return the wrapper's DataTable
' or, in GetTodos and GetUna, map rows to MotivoIngreso objects with CargarUna.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class MotivosIngreso
    Inherits Base

#Region "Constructores"

    Public Sub New()
        Me.NombreEntidad = "MotivosIngreso"
        Me.da = New Datos.DataAccess
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        Me.da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Buscar) As System.Data.DataTable
        Dim dao As New SqlServer.MotivosIngreso(Me.da)
        ' The search value is converted to text before it reaches the wrapper, so Buscar.Valor
        ' must produce a usable ToString.
        Return dao.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function
#End Region

    Public Overrides Function GetAll() As DataTable
        Dim dao As New SqlServer.MotivosIngreso(Me.da)
        Return dao.MotivosIngreso_GA
    End Function

#Region "Metodos Base"
    Private Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As Base.TipoSp)
        ' The entity must be a MotivoIngreso; otherwise CType throws before the connection is
        ' opened.
        Dim m As MotivoIngreso = CType(entidad, MotivoIngreso)
        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            ' ASIGNO DAO'S
            Dim daoTD As New SqlServer.MotivosIngreso(Me.da)

            ' INVOCO SP'S
            Select Case tipo
                Case Base.TipoSP._I
                    ' The id is not generated here: the caller must set IdMotivoIngreso first, for
                    ' example to GetIdMaximo() + 1.
                    daoTD.MotivosIngreso_I(m.IdMotivoIngreso, m.NombreMotivoIngreso, m.SolicitaEmpleado)
                Case Base.TipoSP._U
                    daoTD.MotivosIngreso_U(m.IdMotivoIngreso, m.NombreMotivoIngreso, m.SolicitaEmpleado)
                Case Base.TipoSP._D
                    daoTD.MotivosIngreso_D(m.IdMotivoIngreso)
            End Select

            Me.da.CommitTransaction()
        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos Helper"
    Private Sub CargarUna(ByVal o As MotivoIngreso, ByVal dr As DataRow)
        With o
            .IdMotivoIngreso = Integer.Parse(dr(MotivoIngreso.Columnas.IdMotivoIngreso.ToString).ToString)
            .NombreMotivoIngreso = dr(MotivoIngreso.Columnas.NombreMotivoIngreso.ToString).ToString
            ' The flag is read through its text form, so the column must render as "True" or
            ' "False"; a null becomes "" and Boolean.Parse throws.
            .SolicitaEmpleado = Boolean.Parse(dr(MotivoIngreso.Columnas.SolicitaEmpleado.ToString).ToString)
        End With
    End Sub

#End Region


    Public Function GetTodos() As List(Of MotivoIngreso)
        Dim dt As DataTable = Me.GetAll()
        Dim o As MotivoIngreso
        Dim l As New List(Of MotivoIngreso)
        For Each dr As DataRow In dt.Rows
            o = New MotivoIngreso
            Me.CargarUna(o, dr)
            l.Add(o)
        Next
        Return l
    End Function

    Public Function GetUna(ByVal IdMotivoIngreso As Integer) As MotivoIngreso
        Dim dt As DataTable = New SqlServer.MotivosIngreso(da).MotivosIngreso_G1(IdMotivoIngreso)
        Dim o As New MotivoIngreso
        If dt.Rows.Count > 0 Then
            Me.CargarUna(o, dt.Rows(0))
        Else
            ' An unknown id raises an exception rather than returning an empty object.
            Throw New Exception("No existe el Motivo de Ingreso.")
        End If
        Return o
    End Function

    Public Function Get1(ByVal IdMotivoIngreso As Integer) As DataTable
        Dim dao As New SqlServer.MotivosIngreso(da)
        ' Same query as GetUna but left unmapped: an unknown id yields an empty table instead of
        ' an exception.
        Return dao.MotivosIngreso_G1(IdMotivoIngreso)
    End Function

    Public Function GetPorNombre(ByVal nombreMotivoIngreso As String) As DataTable
        Dim dao As New SqlServer.MotivosIngreso(da)
        Return dao.GetPorNombre(nombreMotivoIngreso)
    End Function

    Public Function GetIdMaximo() As Integer
        Dim dao As New SqlServer.MotivosIngreso(da)
        Dim dt As DataTable = dao.MotivosIngreso_GetIdMaximo()
        Dim idDocumentoEmpresa As Integer = 0
        ' Returns the current maximum, or 0 when the table has no rows or the value is null.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
            idDocumentoEmpresa = Integer.Parse(dt.Rows(0)("maximo").ToString())
        End If
        Return idDocumentoEmpresa
    End Function

End Class
