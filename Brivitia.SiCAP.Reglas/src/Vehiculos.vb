' Business rules for vehicles keyed by patente. CRUD overrides send writes through one
' transactional routine that calls SqlServer.Vehiculos, and a separate method changes a patente
' within a single transaction. Reads return DataTables or Vehiculo objects built by a loader. That
' loader pulls the model, access type, owner or visitor, and person through other rule classes
' sharing the same da. Every list method reuses that loader, so each row costs several extra
' lookups.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class Vehiculos
    Inherits Base

#Region "Constructores"
    Public Sub New()
        nombreEntidad = "Vehiculos"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Unlike the other constructor, this one does not create a DataAccess first; it sets the
    ''' entity name itself and keeps only the supplied object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        nombreEntidad = "Vehiculos"
        da = accesoDatos
    End Sub

#End Region
#Region "Propiedades"


#End Region
#Region "CRUD"
    Public Overrides Sub Insertar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim sp As New SqlServer.Vehiculos(da)
        Return sp.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim sp As New SqlServer.Vehiculos(da)
        Return sp.Vehiculos_GA
    End Function
#End Region

    ''' <summary>
    ''' Insert and update send the same fifteen values, reaching into ModeloVehiculo.MarcaVehiculo,
    ''' TipoAcceso, Propietario, Visitante.TipoDocVisitante and Persona.TipoDocPersona, so all of
    ''' these must be set. If one is missing, the call throws after the transaction has begun, and
    ''' the transaction is rolled back. Delete needs only the patente.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.SiCAP.Entidades.Entidad, ByVal tipo As Brivitia.SiCAP.Reglas.Base.TipoSP)
        Dim vehiculo As Vehiculo = DirectCast(entidad, Vehiculo)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sp As New SqlServer.Vehiculos(da)
            Select Case tipo
                Case Base.TipoSP._I
                    sp.Vehiculos_I(vehiculo.PatenteVehiculo, vehiculo.ModeloVehiculo.MarcaVehiculo.IdMarcaVehiculo, vehiculo.ModeloVehiculo.IdModeloVehiculo, vehiculo.Color, vehiculo.VencimientoSeguro, vehiculo.TipoAcceso.IdTipoAcceso, vehiculo.Propietario.IdCliente, vehiculo.Visitante.TipoDocVisitante.TipoDocumento, vehiculo.Visitante.NroDocVisitante, vehiculo.EstaAdentro, vehiculo.RUTA, vehiculo.VTV, vehiculo.Activo, vehiculo.Persona.TipoDocPersona.TipoDocumento, vehiculo.Persona.NroDocPersona)
                Case Base.TipoSP._U
                    sp.Vehiculos_U(vehiculo.PatenteVehiculo, vehiculo.ModeloVehiculo.MarcaVehiculo.IdMarcaVehiculo, vehiculo.ModeloVehiculo.IdModeloVehiculo, vehiculo.Color, vehiculo.VencimientoSeguro, vehiculo.TipoAcceso.IdTipoAcceso, vehiculo.Propietario.IdCliente, vehiculo.Visitante.TipoDocVisitante.TipoDocumento, vehiculo.Visitante.NroDocVisitante, vehiculo.EstaAdentro, vehiculo.RUTA, vehiculo.VTV, vehiculo.Activo, vehiculo.Persona.TipoDocPersona.TipoDocumento, vehiculo.Persona.NroDocPersona)
                Case Base.TipoSP._D
                    sp.Vehiculos_D(vehiculo.PatenteVehiculo)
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
    ''' Builds a Vehiculo from one row. The patente is set first, then the model id goes through
    ''' Integer.Parse, so a non-numeric id throws before any further field is filled.
    ''' </summary>
    Private Overloads Sub CargarUno(ByVal o As Vehiculo, ByVal dr As DataRow)
        With o
            .PatenteVehiculo = dr(Vehiculo.Columnas.PatenteVehiculo.ToString).ToString
            .ModeloVehiculo = New ModelosVehiculos(da).GetUna(Integer.Parse(dr(Vehiculo.Columnas.IdModeloVehiculo.ToString).ToString))
            .Color = dr(Vehiculo.Columnas.Color.ToString).ToString
            .VencimientoSeguro = Date.Parse(dr(Vehiculo.Columnas.VencimientoSeguro.ToString).ToString)
            .TipoAcceso = New TiposAccesos(da).GetUno(dr(Vehiculo.Columnas.IdTipoAcceso.ToString).ToString)
            ' The access type chooses which holder is loaded. For PROPIETARIO, the owner comes
            ' from Clientes by IdCliente when its guard column is filled, and Visitante is left
            ' untouched. For any other type, the visitor is loaded only when NroDocVisitante is
            ' non-empty, and that value is parsed as Int64. For example, a PROPIETARIO row with
            ' IdCliente 42 calls Clientes.GetUno(42).
            If .TipoAcceso.IdTipoAcceso = "PROPIETARIO" Then
                If Not String.IsNullOrEmpty(dr(9).ToString) Then
                    .Propietario = New Brivitia.Reglas.Clientes(da).GetUno(Int64.Parse(dr(Vehiculo.Columnas.IdCliente.ToString).ToString))
                End If
            Else
                If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.NroDocVisitante.ToString).ToString) Then
                    .Visitante = New Reglas.Visitantes(da).GetUno(dr(Vehiculo.Columnas.TipoDocVisitante.ToString).ToString, Int64.Parse(dr(Vehiculo.Columnas.NroDocVisitante.ToString).ToString))
                End If
            End If
            ' The last entry and exit dates, RUTA and VTV are optional. Each is parsed only when
            ' its column is non-empty; otherwise the property keeps whatever value the new
            ' Vehiculo had.
            If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.FechaUltimoIngreso.ToString).ToString) Then
                .FechaUltimoIngreso = Date.Parse(dr(Vehiculo.Columnas.FechaUltimoIngreso.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.FechaUltimoEgreso.ToString).ToString) Then
                .FechaUltimoEgreso = Date.Parse(dr(Vehiculo.Columnas.FechaUltimoEgreso.ToString).ToString)
            End If
            ' Like VencimientoSeguro above, EstaAdentro and Activo have no empty check.
            ' Boolean.Parse accepts only True or False text, so a null column throws
            ' FormatException.
            .EstaAdentro = Boolean.Parse(dr(Vehiculo.Columnas.EstaAdentro.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.Ruta.ToString).ToString) Then
                .RUTA = Date.Parse(dr(Vehiculo.Columnas.Ruta.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.VTV.ToString).ToString) Then
                .VTV = Date.Parse(dr(Vehiculo.Columnas.VTV.ToString).ToString)
            End If
            .Activo = Boolean.Parse(dr(Vehiculo.Columnas.Activo.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Vehiculo.Columnas.NroDocPersona.ToString).ToString) Then
                .Persona = New Reglas.Personas(da).GetUno(dr(Vehiculo.Columnas.TipoDocPersona.ToString).ToString, Int64.Parse(dr(Vehiculo.Columnas.NroDocPersona.ToString).ToString))
            End If

        End With
    End Sub
    ''' <summary>
    ''' Cambia el código de un vehiculo. Duplica un registro con el nuevo código, 
    ''' luego actualiza todas las tablas que utilicen ese código, finalmente borra
    ''' el anterior.
    ''' </summary>
    ''' <param name="PatenteOrigen"></param>
    ''' <param name="PatenteDestino"></param>
    ''' <remarks>Hay que tener Cuidado con Foreign Key.</remarks>
    Public Sub CambiarCodigo(ByVal PatenteOrigen As String, ByVal PatenteDestino As String)
        ' The whole code change is one Vehiculos_CC call inside a single transaction, so a failure
        ' rolls back every step that procedure performed.
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.Vehiculos(da)
            sp.Vehiculos_CC(PatenteOrigen, PatenteDestino)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    Public Function GetTodos() As List(Of Vehiculo)
        Dim dt As DataTable = GetAll()
        Dim o As Vehiculo
        Dim lista As New List(Of Vehiculo)
        For Each dr As DataRow In dt.Rows
            o = New Vehiculo
            CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Only the first row is used; an unknown patente raises an Exception rather than returning
    ''' Nothing.
    ''' </summary>
    Public Function GetUno(ByVal PatenteVehiculo As String) As Vehiculo
        Dim dt As DataTable = New SqlServer.Vehiculos(da).Vehiculos_G1(PatenteVehiculo)
        Dim o As New Vehiculo
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Vehiculo.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Loads every vehicle linked to the given document type and number as a full Vehiculo object
    ''' through the same loader.
    ''' </summary>
    Public Function GetListVehiculoPorPersona(ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64) As List(Of Vehiculo)
        Dim dt As DataTable = New SqlServer.Vehiculos(da).GetPorPersona(tipoDocPersona, nroDocPersona)
        Dim lista As New List(Of Vehiculo)
        For Each dr As DataRow In dt.Rows
            Dim vehiculos As Vehiculo = New Vehiculo()
            CargarUno(vehiculos, dr)
            lista.Add(vehiculos)
        Next

        Return lista
    End Function

    Public Function Get1(ByVal Patente As String) As DataTable
        Return New SqlServer.Vehiculos(da).Vehiculos_G1(Patente)
    End Function

    ''' <summary>
    ''' Delegates to the three-argument overload with an empty document type and document number 0.
    ''' </summary>
    Public Function GetPorPatente(ByVal Patente As String) As DataTable
        Return Me.GetPorPatente(Patente, "", 0)
    End Function

    Public Function GetPorPatente(ByVal Patente As String, ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64) As DataTable
        Return New SqlServer.Vehiculos(da).GetPorNombre(Patente, tipoDocPersona, nroDocPersona)
    End Function

    ''' <summary>
    ''' Returns the raw DataTable from the data class's GetPorNombreAdentro lookup for the patente,
    ''' without building Vehiculo objects.
    ''' </summary>
    Public Function GetPorPatenteAdentro(ByVal Patente As String) As DataTable
        Return New SqlServer.Vehiculos(da).GetPorNombreAdentro(Patente)
    End Function
End Class
