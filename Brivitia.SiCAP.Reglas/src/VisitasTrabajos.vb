#Region "Imports"
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer
#End Region

''' <summary>Representa la regla de negocios o lógica asociada a la entidad VisitasTrabajos.</summary>
Public Class VisitasTrabajos
    Inherits Base

#Region "Constructores"

    ''' <summary>
    ''' Inicializa una nueva instancia de la clase.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "VisitasTrabajos"
        Me.da = New Datos.DataAccess()
    End Sub

    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "VisitasTrabajos"
        Me.da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"
    ''' <summary>
    ''' Inserta un registro en VisitasTrabajos a partir de una entidad Entidad.
    ''' </summary>
    ''' <param name="entidad">Entidad VisitasTrabajos.</param>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._I)
    End Sub

    ''' <summary>
    ''' Actualiza un registro en VisitasTrabajos a partir de una entidad VisitasTrabajos.
    ''' </summary>
    ''' <param name="entidad">Entidad VisitasTrabajos.</param>
    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._U)
    End Sub

    ''' <summary>
    ''' Borra un registro en VisitasTrabajos a partir de una entidad VisitasTrabajos.
    ''' </summary>
    ''' <param name="entidad">Entidad VisitasTrabajos.</param>
    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._D)
    End Sub

    ''' <summary>
    ''' Obtiene una colección de objetos Entidad filtrados a partir del valor de una propiedad de la entidad VisitasTrabajos.
    ''' </summary>
    ''' <param name="entidad">Entidad VisitasTrabajos con el valor de la propiedad por la cual se desea filtrar.</param>
    ''' <returns>Colección genérica de objetos Entidad.</returns>
    Public Overrides Function Buscar(ByVal entidad As Buscar) As System.Data.DataTable
        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        Dim dt As New DataTable()
        Return dt
    End Function
#End Region


    ''' <summary>
    ''' Obtiene una colección de objetos VisitaTrabajo.
    ''' </summary>
    ''' <returns>Colección genérica de objetos VisitaTrabajo.</returns>
    ''' <remarks>Los objetos VisitaTrabajo se devuelven sin precargar referencias.</remarks>
    Public Overrides Function GetAll() As DataTable
        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        ' Same as GetAll2(1).
        Return dao.VisitasTrabajos_GA(1)
    End Function

    Public Function GetAll2(ByVal meses As Integer) As DataTable
        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        Return dao.VisitasTrabajos_GA(meses)
    End Function

#Region "Metodos Base"
    ''' <summary>
    ''' Runs insert, update or delete of a visit and its person links in one transaction. Any
    ''' failure rolls back both the header and the links. EsSalida is not read here.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As Base.TipoSp, Optional ByVal EsSalida As Boolean = False)
        Dim o As VisitaTrabajo = CType(entidad, VisitaTrabajo)
        Try
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            ' ASIGNO DAO'S
            Dim dao As New SqlServer.VisitasTrabajos(Me.da)
            Dim daoVTP As New SqlServer.VisitasTrabajosPersonas(Me.da)
            Dim daoP As New SqlServer.Personas(Me.da)
            Dim daoP2 As New SqlServer.Personas(Me.da)

            ' INVOCO SP'S
            Select Case tipo
                Case Base.TipoSP._I
                    ' INSERTA EL NRO DE EXPEDIENTE
                    Dim dtT As DataTable = dao.VisitasTrabajos_GetIdMaximo()
                    Dim nvisitatrabajo As Integer = 0
                    ' An empty result or a null maximum counts as 0, so the first visit gets
                    ' number 1.
                    If dtT.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dtT.Rows(0)("maximo").ToString()) Then
                        ' Integer.Parse throws OverflowException once the maximum exceeds
                        ' Integer.MaxValue, which rolls back the insert.
                        nvisitatrabajo = Integer.Parse(dtT.Rows(0)("maximo").ToString())
                    End If
                    ' The new number is written back to the entity so the caller can read it after
                    ' Insertar returns. For example, a maximum of 41 gives 42.
                    o.NumeroVisitaTrabajo = nvisitatrabajo + 1
                    ' The header is inserted before the links, which carry its number.
                    dao.VisitasTrabajos_I(o.NumeroVisitaTrabajo, o.IdMotivoIngreso, o.FechaIngreso, o.FechaEgreso, o.Comentarios, o.IdUsuario, o.TipoDocPersona.TipoDocumento, o.NroDocPersona)
                    For Each p As Persona In o.Personas
                        daoVTP.VisitasTrabajosPersonas_I(o.NumeroVisitaTrabajo, p.TipoDocPersona.TipoDocumento.ToString(), p.NroDocPersona)
                    Next

                Case Base.TipoSP._U
                    dao.VisitasTrabajos_U(o.NumeroVisitaTrabajo, o.IdMotivoIngreso, o.FechaIngreso, o.FechaEgreso, o.Comentarios, o.IdUsuario, o.TipoDocPersona.TipoDocumento, o.NroDocPersona)
                    ' Links are not compared. All links for the visit are removed and rebuilt from
                    ' o.Personas, so an empty list leaves the visit with none.
                    daoVTP.VisitasTrabajosPersonas_D(o.NumeroVisitaTrabajo)
                    For Each p As Persona In o.Personas
                        daoVTP.VisitasTrabajosPersonas_I(o.NumeroVisitaTrabajo, p.TipoDocPersona.TipoDocumento.ToString(), p.NroDocPersona)
                    Next

                Case Base.TipoSP._D
                    ' Link rows go first so no link is left referring to a removed visit.
                    daoVTP.VisitasTrabajosPersonas_D(o.NumeroVisitaTrabajo)
                    dao.VisitasTrabajos_D(o.NumeroVisitaTrabajo)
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
    ''' <summary>
    ''' Fills a VisitaTrabajo from one row. Both dates must be present, because a null column turns
    ''' into an empty string and Date.Parse then throws FormatException.
    ''' </summary>
    Private Sub CargarUno(ByVal o As VisitaTrabajo, ByVal dr As DataRow)
        With o
            .NumeroVisitaTrabajo = Long.Parse(dr(VisitaTrabajo.Columnas.NumeroVisitaTrabajo.ToString).ToString)
            .IdMotivoIngreso = dr(VisitaTrabajo.Columnas.IdMotivoIngreso.ToString).ToString
            .FechaIngreso = Date.Parse(dr(VisitaTrabajo.Columnas.FechaIngreso.ToString).ToString)
            .FechaEgreso = Date.Parse(dr(VisitaTrabajo.Columnas.FechaEgreso.ToString).ToString)

            ' A null or empty value leaves Comentarios at whatever the entity already holds.
            If Not String.IsNullOrEmpty(dr(VisitaTrabajo.Columnas.Comentarios.ToString).ToString) Then
                .Comentarios = dr(VisitaTrabajo.Columnas.Comentarios.ToString).ToString
            End If

            .IdUsuario = dr(VisitaTrabajo.Columnas.IdUsuario.ToString).ToString

            ' A person is attached only when NroDocPersona is non-empty and not 0. Otherwise
            ' TipoDocPersona, NroDocPersona and NombrePersona stay unset.
            If Not String.IsNullOrEmpty(dr(VisitaTrabajo.Columnas.NroDocPersona.ToString).ToString) Then
                If Long.Parse(dr(VisitaTrabajo.Columnas.NroDocPersona.ToString).ToString) <> 0 Then
                    .TipoDocPersona = New Brivitia.Reglas.TiposDocumento(da).GetUno(dr(VisitaTrabajo.Columnas.TipoDocPersona.ToString).ToString)
                    .NroDocPersona = Long.Parse(dr(VisitaTrabajo.Columnas.NroDocPersona.ToString).ToString)
                    .NombrePersona = dr(VisitaTrabajo.Columnas.NombrePersona.ToString).ToString
                End If
            End If


            ' Runs one more query per visit, so GetTodos costs one extra lookup for each row
            ' returned.
            .Personas = New Reglas.Personas(da).GetPersonasPorVisitaTrabajo(.NumeroVisitaTrabajo)

        End With
    End Sub
#End Region

    ''' <summary>
    ''' Returns the current maximum, not the next number. It returns 0 when there are no visits.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        Dim dt As DataTable = dao.VisitasTrabajos_GetIdMaximo()
        Dim nExpediente As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
            nExpediente = Integer.Parse(dt.Rows(0)("maximo").ToString())
        End If
        Return nExpediente
    End Function


    ''' <summary>
    ''' Obtiene una colección de objetos VisitaTrabajo.
    ''' </summary>
    ''' <returns>Colección genérica de objetos VisitaTrabajo.</returns>
    ''' <remarks>Los objetos VisitaTrabajo se devuelven sin precargar referencias.</remarks>
    Public Function GetTodos() As List(Of VisitaTrabajo)
        Dim dt As DataTable = Me.GetAll()
        Dim o As VisitaTrabajo
        Dim l As New List(Of VisitaTrabajo)
        For Each dr As DataRow In dt.Rows
            o = New VisitaTrabajo
            Me.CargarUno(o, dr)
            l.Add(o)
        Next
        Return l
    End Function


    ''' <summary>
    ''' Obtiene un objeto VisitaTrabajo.
    ''' </summary>
    ''' <returns>Objeto VisitaTrabajo.</returns>
    ''' <remarks>El objeto VisitaTrabajo se devuelve sin precargar referencias.</remarks>
    Public Function GetUno(ByVal numeroVisitaTrabajo As Long) As VisitaTrabajo
        ' Throws when no visit matches, instead of returning an empty entity.
        Dim dt As DataTable = New SqlServer.VisitasTrabajos(da).VisitasTrabajos_G1(numeroVisitaTrabajo)
        Dim o As New VisitaTrabajo
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Visita/Trabajo.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Only the lower bound of the entry date is passed.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal FechaIngresoDesde As Date) As DataTable
        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        Return dao.VisitasTrabajos_GPorRangoFechas(FechaIngresoDesde)
    End Function

    Public Function GetVisitasTrabajos(ByVal FechaIngresoDesde As Date,
                                       ByVal FechaIngresoHasta As Date,
                                       ByVal Motivo As String) As DataTable


        Dim dao As New SqlServer.VisitasTrabajos(Me.da)
        Return dao.VisitasTrabajos_GVisitasTrabajos(FechaIngresoDesde, FechaIngresoHasta, Motivo)


    End Function


    ''' <summary>
    ''' Unlike the other getters here, this opens and closes its own connection and transaction
    ''' around the read. The visitas string is passed to the data layer unchanged.
    ''' </summary>
    Public Function GetPorVisitasTrabajosPersonas(ByVal visitas As String) As DataTable
        Try

            Me.da.OpenConection()
            Me.da.BeginTransaction()

            Dim dao As New SqlServer.VisitasTrabajosPersonas(da)
            Dim dt As DataTable = dao.GetPorVisitasTrabajosPersonas(visitas)

            Me.da.CommitTransaction()
            Return dt
        Catch ex As Exception
            Me.da.RollbakTransaction()
            Throw
        Finally
            Me.da.CloseConection()
        End Try

    End Function

End Class
