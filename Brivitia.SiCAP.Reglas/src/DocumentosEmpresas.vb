' Business rules for company documents. Writes go through EjecutaSP, which opens the connection on
' da, starts a transaction, runs the document and document-person stored-procedure wrappers in a
' fixed order and commits; on any failure it rolls back and rethrows. Most reads return the
' wrapper's DataTable as is. GetTodos and GetUno instead turn rows into DocumentoEmpresa objects
' through CargarUno, which also loads the provider and the linked persons. Every DAO here,
' including the persons lookup inside CargarUno, is built on the same da field, so an instance
' built on a caller's DataAccess works on that caller's connection.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class DocumentosEmpresas
    Inherits Base

#Region "Constructores"

    Public Sub New()
        Me.NombreEntidad = "DocumentosEmpresas"
        Me.da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() first sets NombreEntidad and builds a default DataAccess, which the next line
    ''' replaces, so every DAO this instance creates uses the caller's DataAccess object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        Me.da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"
    ''' <summary>
    ''' Inserta un registro en Certificacion.DocumentoEmpresa a partir de una entidad DocumentoEmpresa.
    ''' </summary>
    ''' <param name="entidad">Entidad DocumentoEmpresa.</param>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._I)
    End Sub

    ''' <summary>
    ''' Actualiza un registro en Certificacion.DocumentoEmpresa a partir de una entidad DocumentoEmpresa.
    ''' </summary>
    ''' <param name="entidad">Entidad DocumentoEmpresa.</param>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._U)
    End Sub

    ''' <summary>
    ''' Borra un registro en Certificacion.DocumentoEmpresa a partir de una entidad DocumentoEmpresa.
    ''' </summary>
    ''' <param name="entidad">Entidad DocumentoEmpresa.</param>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, Base.TipoSP._D)
    End Sub

    ''' <summary>
    ''' Obtiene una colección de objetos Entidad filtrados a partir del valor de una propiedad de la entidad DocumentoEmpresa.
    ''' </summary>
    ''' <param name="entidad">Entidad DocumentoEmpresa con el valor de la propiedad por la cual se desea filtrar.</param>
    ''' <returns>Colección genérica de objetos Entidad.</returns>
    ''' <remarks>
    ''' Los objetos DocumentoEmpresa se devuelven sin precargar referencias.
    ''' </remarks>
    Public Overrides Function Buscar(ByVal entidad As Buscar) As System.Data.DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Dim dt As New DataTable()
        Return dt
    End Function
#End Region

    ''' <summary>
    ''' Obtiene una colección de objetos DocumentoEmpresa.
    ''' </summary>
    ''' <returns>Colección genérica de objetos DocumentoEmpresa.</returns>
    ''' <remarks>
    ''' Los objetos DocumentoEmpresa se devuelven sin precargar referencias.
    ''' </remarks>
    Public Overrides Function GetAll() As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        ' Runs the same query as GetAll2, with the argument fixed at 1.
        Return dao.DocumentosEmpresas_GA(1)
    End Function

    Public Function GetAll2(ByVal meses As Integer) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Return dao.DocumentosEmpresas_GA(meses)
    End Function

#Region "Metodos Base"
    ''' <summary>
    ''' Insertar, Actualizar and Borrar differ only in tipo; the parent row and its person links are
    ''' committed or rolled back together as one unit.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As Base.TipoSp, Optional ByVal EsSalida As Boolean = False)
        ' The entity must be a DocumentoEmpresa; otherwise CType throws InvalidCastException
        ' before any connection is opened.
        Dim o As DocumentoEmpresa = CType(entidad, DocumentoEmpresa)
        Try
            ' The connection is opened here and closed in Finally whatever the outcome, so each
            ' write call does its own open and close on da.
            Me.da.OpenConection()
            Me.da.BeginTransaction()

            ' ASIGNO DAO'S
            Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
            Dim daoDEP As New SqlServer.DocumentosEmpresasPersonas(Me.da)
            Dim daoP As New SqlServer.Personas(Me.da)
            Dim daoP2 As New SqlServer.Personas(Me.da)

            ' INVOCO SP'S
            Select Case tipo
                Case Base.TipoSP._I
                    ' INSERTA EL NRO DE EXPEDIENTE
                    Dim dtT As DataTable = dao.DocumentosEmpresas_GetIdMaximo()
                    Dim idDocumento As Integer = 0
                    If dtT.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dtT.Rows(0)("maximo").ToString()) Then
                        idDocumento = Integer.Parse(dtT.Rows(0)("maximo").ToString())
                    End If
                    ' The id is written back onto the entity, so after Insertar returns, the
                    ' caller's object carries the key it was stored under.
                    o.IdDocumentoEmpresa = idDocumento + 1
                    dao.DocumentosEmpresas_I(o.IdDocumentoEmpresa, o.IdTipoDocumentoControl, o.Proveedor.IdProveedor, o.FechaIngreso, o.FechaDesde, o.FechaHasta, o.Detalle, o.IdUsuario)
                    'Inserto personas
                    For Each p As Persona In o.Personas
                        ' One link row is written per person, keyed by the document id just
                        ' assigned; an empty Personas list stores the document with no persons.
                        daoDEP.DocumentosEmpresasPersonas_I(o.IdDocumentoEmpresa, p.TipoDocPersona.TipoDocumento.ToString(), p.NroDocPersona)
                    Next
                Case Base.TipoSP._U
                    dao.DocumentosEmpresas_U(o.IdDocumentoEmpresa, o.IdTipoDocumentoControl, o.Proveedor.IdProveedor, o.FechaIngreso, o.FechaDesde, o.FechaHasta, o.Detalle, o.IdUsuario)
                    'Borra personas
                    daoDEP.DocumentosEmpresasPersonas_D(o.IdDocumentoEmpresa)
                    'Inserto personas
                    For Each p As Persona In o.Personas
                        daoDEP.DocumentosEmpresasPersonas_I(o.IdDocumentoEmpresa, p.TipoDocPersona.TipoDocumento.ToString(), p.NroDocPersona)
                    Next
                Case Base.TipoSP._D
                    ' Links are removed before the document, so by commit time no link row still
                    ' refers to the deleted document.
                    daoDEP.DocumentosEmpresasPersonas_D(o.IdDocumentoEmpresa)
                    dao.DocumentosEmpresas_D(o.IdDocumentoEmpresa)
            End Select

            Me.da.CommitTransaction()
        Catch ex As Exception
            ' Rolling back undoes every earlier step of this call, including the header insert
            ' with its computed id, before the exception propagates.
            Me.da.RollbakTransaction()
            Throw ex
        Finally
            Me.da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos Helper"
    Private Sub CargarUno(ByVal o As DocumentoEmpresa, ByVal dr As DataRow)
        With o
            ' Column names come from the DocumentoEmpresa.Columnas enum member names, so renaming
            ' an enum member changes which column is read.
            .IdDocumentoEmpresa = Long.Parse(dr(DocumentoEmpresa.Columnas.IdDocumentoEmpresa.ToString).ToString)
            .IdTipoDocumentoControl = dr(DocumentoEmpresa.Columnas.IdTipoDocumentoControl.ToString).ToString
            ' The provider is loaded through a separate Proveedores rule instance created without
            ' this class's da.
            .Proveedor = New Brivitia.Reglas.Proveedores().GetUno(Long.Parse(dr(DocumentoEmpresa.Columnas.IdProveedor.ToString()).ToString), False)
            ' A null date column becomes "" and Date.Parse throws FormatException, so every mapped
            ' row must carry all three dates.
            .FechaIngreso = Date.Parse(dr(DocumentoEmpresa.Columnas.FechaIngreso.ToString).ToString)
            .FechaDesde = Date.Parse(dr(DocumentoEmpresa.Columnas.FechaDesde.ToString).ToString)
            .FechaHasta = Date.Parse(dr(DocumentoEmpresa.Columnas.FechaHasta.ToString).ToString)
            ' Detalle is assigned only when the column has text; a null leaves the property at
            ' whatever DocumentoEmpresa starts with.
            If Not String.IsNullOrEmpty(dr(DocumentoEmpresa.Columnas.Detalle.ToString).ToString) Then
                .Detalle = dr(DocumentoEmpresa.Columnas.Detalle.ToString).ToString
            End If

            ' Persons are fetched with one query per document on the shared da, so GetTodos runs
            ' one provider lookup and one persons lookup for each row returned.
            .Personas = New Personas(da).GetPersonasPorDocumentoEmpresa(.IdDocumentoEmpresa)

            .IdUsuario = dr(DocumentoEmpresa.Columnas.IdUsuario.ToString).ToString
        End With
    End Sub
#End Region


#Region "Metodos Generales"

    'DEVUELVE EL MAXIMO
    Public Function GetIdMaximo() As Integer
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Dim dt As DataTable = dao.DocumentosEmpresas_GetIdMaximo()
        Dim idDocumentoEmpresa As Integer = 0
        ' Same rule as the insert path, but this returns the raw maximum (0 when empty or null),
        ' not the next id; Insertar adds one itself.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString()) Then
            idDocumentoEmpresa = Integer.Parse(dt.Rows(0)("maximo").ToString())
        End If
        Return idDocumentoEmpresa
    End Function

    ''' <summary>
    ''' Obtiene una colección de objetos DocumentoEmpresa.
    ''' </summary>
    ''' <returns>Colección genérica de objetos DocumentoEmpresa.</returns>
    ''' <remarks>
    ''' Los objetos DocumentoEmpresa se devuelven sin precargar referencias.
    ''' </remarks>
    Public Function GetTodos() As List(Of DocumentoEmpresa)
        ' The list covers only what GetAll selects with its fixed argument of 1, and each row is
        ' fully loaded by CargarUno, including its extra lookups.
        Dim dt As DataTable = Me.GetAll()
        Dim o As DocumentoEmpresa
        Dim l As New List(Of DocumentoEmpresa)
        For Each dr As DataRow In dt.Rows
            o = New DocumentoEmpresa
            Me.CargarUno(o, dr)
            l.Add(o)
        Next
        Return l
    End Function

    ''' <summary>
    ''' Obtiene un objeto DocumentoEmpresa.
    ''' </summary>
    ''' <returns>Objeto DocumentoEmpresa.</returns>
    ''' <remarks>
    ''' El objeto DocumentoEmpresa se devuelve sin precargar referencias.
    ''' </remarks>
    Public Function GetUno(ByVal numeroDocumentoEmpresa As Long) As DocumentoEmpresa
        Dim dt As DataTable = New SqlServer.DocumentosEmpresas(da).DocumentosEmpresas_G1(numeroDocumentoEmpresa)
        Dim o As New DocumentoEmpresa
        ' An unknown id raises a plain Exception instead of returning Nothing, so callers that
        ' only want to test existence must catch it.
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Documento.")
        End If
        Return o
    End Function

    Public Function GetPorRangoFechas(ByVal FechaIngresoDesde As Date) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Return dao.DocumentosEmpresas_GPorRangoFechas(FechaIngresoDesde)
    End Function

    Public Function GetDocumentosEmpresas(ByVal idProveedor As Long,
                                          ByVal desde As Date,
                                          ByVal hasta As Date,
                                          ByVal tipoDocPersona As String,
                                          ByVal nroDocPersona As Long,
                                          ByVal rango As Boolean) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        ' The filters are forwarded unchanged; this layer applies no defaults or checks to rango
        ' or to the person arguments.
        Dim dt As DataTable = dao.DocumentosEmpresas_GDocumentosEmpresas(idProveedor,
                                                                         desde,
                                                                         hasta,
                                                                         tipoDocPersona,
                                                                         nroDocPersona,
                                                                         rango)
        Return dt
    End Function

    Public Function GetDocumentosEmpresasPersonas(ByVal tipoDocPersona As String,
                                                  ByVal nroDocPersona As Long,
                                                  ByVal FechaIngreso As Date) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Dim dt As DataTable = dao.DocumentosEmpresas_GDocumentosEmpresasPersonas(tipoDocPersona,
                                                                                 nroDocPersona,
                                                                                 FechaIngreso)
        Return dt
    End Function


    Public Function GetDocumentosEmpresasPersonasGrilla(ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, ByVal FechaIngreso As Date) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Dim dt As DataTable = dao.DocumentosEmpresas_GDocumentosEmpresasPersonasGrilla(tipoDocPersona, nroDocPersona, FechaIngreso)

        Return dt

    End Function

    Public Function GetDocumentosAVencer(ByVal desde As Date, ByVal hasta As Date,
                                         ByVal tipoDocProveedor As String, ByVal nroDocProveedor As Long,
                                         ByVal tipoDocumentoControl As String,
                                         ByVal tipoDocPersona As String, ByVal nroDocPersona As Long,
                                         ByVal soloVencidos As Boolean, ByVal fechaVencimiento As Date) As DataTable
        Dim dao As New SqlServer.DocumentosEmpresas(Me.da)
        Dim dt As DataTable = dao.DocumentosEmpresas_GDocumentosAVencer(desde, hasta,
                                                                        tipoDocProveedor, nroDocProveedor,
                                                                        tipoDocumentoControl,
                                                                        tipoDocPersona, nroDocPersona,
                                                                        soloVencidos, fechaVencimiento)
        Return dt
    End Function

    Public Function GetPorDocumentosEmpresasPersonas(ByVal documentos As String, ByVal tipoDocPersona As String, ByVal nroDocPersona As Long, ByVal soloVencidos As Boolean, ByVal fechaVencimiento As Date?) As DataTable
        ' Reads through the DocumentosEmpresasPersonas wrapper rather than the document one;
        ' fechaVencimiento may be Nothing and is passed on that way.
        Return New SqlServer.DocumentosEmpresasPersonas(da).GetPorDocumentoEmpresaPersonas(documentos, tipoDocPersona, nroDocPersona, soloVencidos, fechaVencimiento)
    End Function
#End Region

End Class
