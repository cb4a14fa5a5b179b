' Business rules for vessel expiry types, where each type carries a list of day entries kept in a
' separate table through TiposVencimientosEmbarcacionesDiasDias. Insertar, Actualizar and Borrar
' pass EjecutaSP as a lambda to the base EjecutaConTransaccion. EjecutaSP then writes the type row
' and its day rows in a fixed order on the same da. Reads go through the SqlServer
' TiposVencimientosEmbarcaciones class, and CargarUno fills the Dias list with one extra query per
' type.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Reglas

Public Class TiposVencimientosEmbarcaciones
    Inherits Brivitia.Reglas.Base

    Sub New()
        ' Chains to the other constructor with a new DataAccess, so both paths set NombreEntidad
        ' the same way.
        Me.New(New Datos.DataAccess)
    End Sub
    Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "TiposVencimientosEmbarcaciones"
        da = accesoDatos
    End Sub

#Region "Metodos Generador"
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.Insert))
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.Update))
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(entidad, TipoSP.Delete))
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return (New Brivitia.CysaBex.SqlServer.TiposVencimientosEmbarcaciones(da)).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Return (New Brivitia.CysaBex.SqlServer.TiposVencimientosEmbarcaciones(da)).TiposVencimientosEmbarcaciones_GA
    End Function
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As TipoSP)
        Dim emb As TipoVencimientoEmbarcacion = DirectCast(entidad, TipoVencimientoEmbarcacion)
        Dim R As New Brivitia.CysaBex.SqlServer.TiposVencimientosEmbarcaciones(da)
        Dim rDias As New TiposVencimientosEmbarcacionesDiasDias(da)
        Select Case tipo
            Case TipoSP.Insert
                R.TiposVencimientosEmbarcaciones_I(emb.IdTipoVencimientoEmbarcacion, emb.NombreTipoVencimientoEmbarcacion)
                ' The day rows are written only after the type row has been inserted.
                rDias._InsertarDesdeTipo(emb)
            Case TipoSP.Update
                R.TiposVencimientosEmbarcaciones_U(emb.IdTipoVencimientoEmbarcacion, emb.NombreTipoVencimientoEmbarcacion)
                ' On update the day rows are replaced wholesale: all existing ones are deleted and
                ' the entity's current Dias are inserted again, so days dropped from the list
                ' disappear.
                rDias._BorrarDesdeTipo(emb)
                rDias._InsertarDesdeTipo(emb)
            Case TipoSP.Delete
                ' Day rows are removed before the type row, so none is left pointing to a deleted
                ' type.
                rDias._BorrarDesdeTipo(emb)
                R.TiposVencimientosEmbarcaciones_D(emb.IdTipoVencimientoEmbarcacion)
        End Select
    End Sub
    Private Sub CargarUno(ByVal o As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion, ByVal dr As DataRow)
        With o
            .IdTipoVencimientoEmbarcacion = Integer.Parse(dr(Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion.Columnas.IdTipoVencimientoEmbarcacion.ToString).ToString)
            .NombreTipoVencimientoEmbarcacion = dr(Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion.Columnas.NombreTipoVencimientoEmbarcacion.ToString).ToString
            ' Every loaded type runs its own day query, so GetTodos over N types issues N+1
            ' queries in total.
            .Dias = (New TiposVencimientosEmbarcacionesDiasDias(da)).GetTodos(.IdTipoVencimientoEmbarcacion)
        End With
    End Sub
    Public Function GetTodos() As List(Of Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion)
        Dim dt As DataTable = GetAll()
        Return CargaLista(dt, Sub(o As TipoVencimientoEmbarcacion, dr As DataRow) CargarUno(o, dr), Function() New TipoVencimientoEmbarcacion)
    End Function
    Public Function GetUno(ByVal idTipoVencimientoEmbarcacion As Integer) As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion
        ' A missing id is handled with DevuelveCero.
        Return GetUno(idTipoVencimientoEmbarcacion, AccionesSiNoExisteRegistro.DevuelveCero)
    End Function
    Public Function GetUno(ByVal idTipoVencimientoEmbarcacion As Integer, accion As AccionesSiNoExisteRegistro) As Brivitia.CysaBex.Entidades.TipoVencimientoEmbarcacion
        Dim dt As DataTable = (New Brivitia.CysaBex.SqlServer.TiposVencimientosEmbarcaciones(da)).TiposVencimientosEmbarcaciones_G1(idTipoVencimientoEmbarcacion)
        ' The message is passed as a lambda, so its text is built only if CargaEntidad calls it.
        ' For id 12 it reads "Tipo de Vencimiento 12 no existe. Por favor verifique."
        Return CargaEntidad(dt, Sub(oEntidad As TipoVencimientoEmbarcacion, dr As DataRow) CargarUno(oEntidad, dr), Function() New TipoVencimientoEmbarcacion, accion, Function() String.Format("Tipo de Vencimiento {0} no existe. Por favor verifique.", idTipoVencimientoEmbarcacion))
    End Function
    Public Function GetCodigoMaximo() As Integer
        Return (New Brivitia.CysaBex.SqlServer.TiposVencimientosEmbarcaciones(da)).GetCodigoMaximo
    End Function
#End Region

End Class
