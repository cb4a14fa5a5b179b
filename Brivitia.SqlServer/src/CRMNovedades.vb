Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' SQL of the CRM novelties (table CRMNovedades, alias N). A vertical adds its own columns and
''' joins to the shared SELECT through SelectTexto.
''' </summary>
Public Class CRMNovedades
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' With esAuditoria False, SelectTexto reads the live table. All novelties come back grouped by
    ''' type, then by id.
    ''' </summary>
    Public Function CRMNovedades_GA() As DataTable
        Dim stb As New StringBuilder()
        SelectTexto(stb, False)
        stb.AppendLine(" ORDER BY N.IdTipoNovedad, N.IdNovedad")
        Return GetDataTable(stb)
    End Function

    ''' <summary>
    ''' Looks a novelty up by the same IdTipoNovedad and IdNovedad pair that CRMNovedades_U and
    ''' CRMNovedades_D use as the key.
    ''' </summary>
    Public Function CRMNovedades_G1(ByVal idTipoNovedad As String, ByVal idNovedad As Long) As DataTable
        Dim stb As New StringBuilder()
        SelectTexto(stb, False)
        stb.AppendLine(" WHERE N.IdTipoNovedad = @IdTipoNovedad AND N.IdNovedad = @IdNovedad")
        Return ConsultarConParametros(_da, stb.ToString(), "@IdTipoNovedad", idTipoNovedad, "@IdNovedad", idNovedad)
    End Function

    ''' <summary>
    ''' This overload matches on company, branch, id and number together, with all four conditions
    ''' joined by AND.
    ''' </summary>
    Public Function CRMNovedades_G1(ByVal idEmpresa As Integer, ByVal idSucursal As Integer, ByVal idNovedad As Long, ByVal numeroNovedad As Long) As DataTable
        Dim stb As New StringBuilder()
        SelectTexto(stb, False)
        stb.AppendLine(" WHERE N.IdEmpresa = @IdEmpresa AND N.IdSucursal = @IdSucursal AND N.IdNovedad = @IdNovedad AND N.NumeroNovedad = @NumeroNovedad")
        Return ConsultarConParametros(_da, stb.ToString(), "@IdEmpresa", idEmpresa, "@IdSucursal", idSucursal, "@IdNovedad", idNovedad, "@NumeroNovedad", numeroNovedad)
    End Function

    ''' <summary>
    ''' Valores supplies the name and value of all eleven columns, so these names must stay in step
    ''' with it.
    ''' </summary>
    Public Sub CRMNovedades_I(ByVal en As Brivitia.Entidades.CRMNovedad)
        EjecutarConParametros(_da, "INSERT INTO CRMNovedades (IdTipoNovedad, IdNovedad, NumeroNovedad, IdEmpresa, IdSucursal, Descripcion, Fecha, IdEstadoNovedad, FechaEstadoNovedad, Interlocutor, IdCliente)" &
                              " VALUES (@IdTipoNovedad, @IdNovedad, @NumeroNovedad, @IdEmpresa, @IdSucursal, @Descripcion, @Fecha, @IdEstadoNovedad, @FechaEstadoNovedad, @Interlocutor, @IdCliente)",
                              Valores(en))
    End Sub

    ''' <summary>
    ''' Every column is overwritten except IdTipoNovedad and IdNovedad, which only locate the row.
    ''' Those two cannot be changed through this update.
    ''' </summary>
    Public Sub CRMNovedades_U(ByVal en As Brivitia.Entidades.CRMNovedad)
        EjecutarConParametros(_da, "UPDATE CRMNovedades SET NumeroNovedad = @NumeroNovedad, IdEmpresa = @IdEmpresa, IdSucursal = @IdSucursal, Descripcion = @Descripcion, Fecha = @Fecha," &
                              " IdEstadoNovedad = @IdEstadoNovedad, FechaEstadoNovedad = @FechaEstadoNovedad, Interlocutor = @Interlocutor, IdCliente = @IdCliente" &
                              " WHERE IdTipoNovedad = @IdTipoNovedad AND IdNovedad = @IdNovedad", Valores(en))
    End Sub

    ''' <summary>
    ''' Follow-ups of the novelty are deleted first, with the same key pair, so none is left
    ''' referring to a novelty that is gone.
    ''' </summary>
    Public Sub CRMNovedades_D(ByVal idTipoNovedad As String, ByVal idNovedad As Long)
        EjecutarConParametros(_da, "DELETE FROM CRMNovedadesSeguimiento WHERE IdTipoNovedad = @IdTipoNovedad AND IdNovedad = @IdNovedad", "@IdTipoNovedad", idTipoNovedad, "@IdNovedad", idNovedad)
        EjecutarConParametros(_da, "DELETE FROM CRMNovedades WHERE IdTipoNovedad = @IdTipoNovedad AND IdNovedad = @IdNovedad", "@IdTipoNovedad", idTipoNovedad, "@IdNovedad", idNovedad)
    End Sub

    ''' <summary>
    ''' A follow-up is tied to its novelty only by IdTipoNovedad and IdNovedad, which must already
    ''' exist for the novelty to be found later.
    ''' </summary>
    Public Sub CRMNovedadesSeguimiento_I(ByVal s As Brivitia.Entidades.CRMNovedadSeguimiento)
        EjecutarConParametros(_da, "INSERT INTO CRMNovedadesSeguimiento (IdTipoNovedad, IdNovedad, FechaSeguimiento, Comentario, Interlocutor, EsComentarioPrivado, IdEstadoNovedad, Usuario)" &
                              " VALUES (@IdTipoNovedad, @IdNovedad, @FechaSeguimiento, @Comentario, @Interlocutor, @EsComentarioPrivado, @IdEstadoNovedad, @Usuario)",
                              "@IdTipoNovedad", s.IdTipoNovedad, "@IdNovedad", s.IdNovedad, "@FechaSeguimiento", s.FechaSeguimiento, "@Comentario", s.Comentario,
                              "@Interlocutor", s.Interlocutor, "@EsComentarioPrivado", s.EsComentarioPrivado, "@IdEstadoNovedad", s.IdEstadoNovedad, "@Usuario", s.Usuario)
    End Sub

    ''' <summary>
    ''' Returns a flat array of alternating parameter names and values, shared by insert and update.
    ''' CObj makes the If expression an Object, so IdCliente 0 is passed as Nothing. Without it, If
    ''' would type the result as Integer, and Nothing would turn back into 0. A value of 57 is
    ''' passed as 57.
    ''' </summary>
    Private Shared Function Valores(ByVal en As Brivitia.Entidades.CRMNovedad) As Object()
        Return New Object() {"@IdTipoNovedad", en.IdTipoNovedad, "@IdNovedad", en.IdNovedad, "@NumeroNovedad", en.NumeroNovedad, "@IdEmpresa", en.IdEmpresa,
                             "@IdSucursal", en.IdSucursal, "@Descripcion", en.Descripcion, "@Fecha", en.Fecha, "@IdEstadoNovedad", en.IdEstadoNovedad,
                             "@FechaEstadoNovedad", en.FechaEstadoNovedad, "@Interlocutor", en.Interlocutor, "@IdCliente", If(en.IdCliente = 0, Nothing, CObj(en.IdCliente))}
    End Function

    ''' <summary>The SELECT of the novelties; campoCalculado, when given, is one more column.</summary>
    Protected Overridable Sub SelectTexto(ByVal stb As StringBuilder, ByVal esAuditoria As Boolean, Optional ByVal campoCalculado As String = "")
        ' Adapts the single-column form to the general overload. The first function adds
        ' campoCalculado, and the second returns the builder without adding joins.
        SelectTexto(stb, esAuditoria,
                    Function(s)
                        ' A blank or whitespace-only campoCalculado adds nothing, so the query
                        ' stays SELECT N.* alone.
                        If Not String.IsNullOrWhiteSpace(campoCalculado) Then s.AppendLine(campoCalculado)
                        Return s
                    End Function,
                    Function(s) s)
    End Sub

    ''' <summary>
    ''' The SELECT of the novelties: camposAdicionales writes more columns (each starting with a
    ''' comma) and joinsAdicionales more joins on N.
    ''' </summary>
    Protected Sub SelectTexto(ByVal stb As StringBuilder, ByVal esAuditoria As Boolean,
                              ByVal camposAdicionales As Func(Of StringBuilder, StringBuilder),
                              ByVal joinsAdicionales As Func(Of StringBuilder, StringBuilder))
        ' Clears the builder, so anything it held before is dropped. Callers append their WHERE or
        ' ORDER BY only after this returns.
        stb.Length = 0
        stb.AppendLine("SELECT N.*")
        ' The returned builder is ignored. The function must therefore append to the builder it
        ' receives, because text written into a new builder is lost.
        camposAdicionales(stb)
        ' Both tables use the alias N, so the same extra columns, joins and WHERE clauses work
        ' against the audit copy.
        stb.AppendLine(If(esAuditoria, "  FROM AuditoriaCRMNovedades N", "  FROM CRMNovedades N"))
        joinsAdicionales(stb)
        ' Ends the text with a line break, so whatever clause the caller appends starts on its own
        ' line.
        stb.AppendLine()
    End Sub

End Class
