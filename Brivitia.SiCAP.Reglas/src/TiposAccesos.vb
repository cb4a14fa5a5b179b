''' <summary>
''' Business rules for access types. Reads go through SqlServer.TiposAccesos on the shared
''' DataAccess da, and Insertar, Actualizar and Borrar all lead into EjecutaSP, which picks the
''' matching data call inside one transaction. Rows come back as DataTables or as TipoAcceso
''' entities filled by CargarUno, which parses each flag column from its text. The constructor
''' taking a DataAccess lets callers run these operations on a connection they already hold.
''' </summary>
Public Class TiposAccesos : Inherits Base

#Region "Constructor"
#Region "Constructor"
    Public Sub New()
        MyBase.NombreEntidad = "TiposAccesos"
        da = New Datos.DataAccess
    End Sub
    ''' <summary>
    ''' The parameterless constructor runs first to set NombreEntidad; the DataAccess it creates is
    ''' then discarded in favour of the argument.
    ''' </summary>
    Public Sub New(accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
#End Region
#End Region

#Region "Operaciones"
    Public Overrides Sub Insertar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._I)
    End Sub
    Public Overrides Sub Actualizar(entidad As Brivitia.SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._U)
    End Sub
    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, Reglas.Base.TipoSP._D)
    End Sub
    Public Overrides Function Buscar(entidad As Brivitia.SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)
        Return oDatos.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)
        Return oDatos.TiposAccesos_GA()
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.SiCAP.Entidades.Entidad, tipo As Base.TipoSP)
        ' Converted before the Try, so an entity that is not a TipoAcceso throws
        ' InvalidCastException before any connection is opened.
        Dim _obj As Brivitia.SiCAP.Entidades.TipoAcceso = entidad

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)

            ' Insert and update send the same nine values in the same order, while delete needs
            ' only IdTipoAcceso. A tipo outside these three cases runs no data call and just
            ' commits the empty transaction.
            Select Case tipo
                Case TipoSP._I
                    oDatos.TiposAccesos_I(_obj.IdTipoAcceso, _obj.NombreTipoAcceso, _obj.NecesitaAutorizacion, _obj.NecesitaEntrevista, _obj.SolicitaDatosCarga, _obj.IndicaProveedor, _obj.EsEmpleado, _obj.ImprimePaseVisita, _obj.ControlaVtoInduccSeg)
                Case TipoSP._U
                    oDatos.TiposAccesos_U(_obj.IdTipoAcceso, _obj.NombreTipoAcceso, _obj.NecesitaAutorizacion, _obj.NecesitaEntrevista, _obj.SolicitaDatosCarga, _obj.IndicaProveedor, _obj.EsEmpleado, _obj.ImprimePaseVisita, _obj.ControlaVtoInduccSeg)
                Case TipoSP._D
                    oDatos.TiposAccesos_D(_obj.IdTipoAcceso)
            End Select

            da.CommitTransaction()

        Catch ex As Exception
            ' On any failure the transaction is rolled back and the exception rethrown, and
            ' Finally closes the connection on both paths.
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Private Sub CargarUno(o As Brivitia.SiCAP.Entidades.TipoAcceso, dr As System.Data.DataRow)
        With o
            ' Column names come from the text of the Columnas enum members and must match the
            ' result set exactly.
            .IdTipoAcceso = dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.IdTipoAcceso.ToString()).ToString()
            .NombreTipoAcceso = dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.NombreTipoAcceso.ToString()).ToString()
            ' Boolean.Parse accepts only the text True or False in any case. A bit column read as
            ' Boolean works: True turns into "True" and parses back to True. A DBNull flag turns
            ' into an empty string and throws FormatException.
            .NecesitaAutorizacion = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.NecesitaAutorizacion.ToString()).ToString())
            .NecesitaEntrevista = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.NecesitaEntrevista.ToString()).ToString())
            .SolicitaDatosCarga = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.SolicitaDatosCarga.ToString()).ToString())
            .IndicaProveedor = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.IndicaProveedor.ToString()).ToString())
            .EsEmpleado = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.EsEmpleado.ToString()).ToString())
            .ImprimePaseVisita = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.ImprimePaseVisita.ToString()).ToString())
            .ControlaVtoInduccSeg = Boolean.Parse(dr(Brivitia.SiCAP.Entidades.TipoAcceso.Columnas.ControlaVtoInduccSeg.ToString()).ToString())
        End With
    End Sub

#Region "GetUno"
    ''' <summary>
    ''' An empty table gives an empty list, and a single row with an unparsable flag aborts the
    ''' whole load.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.SiCAP.Entidades.TipoAcceso)
        Dim dt As System.Data.DataTable = GetAll()
        Dim TiposAccesos As List(Of Brivitia.SiCAP.Entidades.TipoAcceso) = New List(Of Brivitia.SiCAP.Entidades.TipoAcceso)
        For Each dr As System.Data.DataRow In dt.Rows
            Dim o As Brivitia.SiCAP.Entidades.TipoAcceso = New Brivitia.SiCAP.Entidades.TipoAcceso
            CargarUno(o, dr)
            TiposAccesos.Add(o)
        Next
        Return TiposAccesos
    End Function
#End Region

#Region "Select"
    Public Function GetUno(IdTipoAcceso As String) As Brivitia.SiCAP.Entidades.TipoAcceso
        Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)
        Dim dt As System.Data.DataTable = oDatos.TiposAccesos_G1(IdTipoAcceso)
        Dim o As Brivitia.SiCAP.Entidades.TipoAcceso = New Brivitia.SiCAP.Entidades.TipoAcceso
        ' Only the first row is used, and no row at all raises an exception with a fixed message.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el TipoAcceso.")
        End If
        Return o
    End Function
    Public Function GetPorNombre(nombreTipoAcceso As String) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)
        Return oDatos.GetPorNombre(nombreTipoAcceso)
    End Function
    ''' <summary>
    ''' Raw-table twin of GetUno that returns zero rows instead of throwing for an unknown id.
    ''' </summary>
    Public Function Get1(idTipoAcceso As String) As System.Data.DataTable
        Dim oDatos As New Brivitia.SiCAP.SqlServer.TiposAccesos(da)
        Return oDatos.TiposAccesos_G1(idTipoAcceso)
    End Function
#End Region

#End Region

End Class
