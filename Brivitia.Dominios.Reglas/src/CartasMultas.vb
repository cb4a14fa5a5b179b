' Manages letter records for fines and the sending or cancelling of those letters, through the SQL
' Server classes built on the shared da object. Insertar, Borrar and Actualizar each wrap
' EjecutaSP in open, begin, commit, with a rollback and rethrow on error, and close the connection
' in Finally. Reads return DataTables, and GetTodos and GetUno map rows into Carta entities
' through CargarUno. EnvioCartas and CancelarCarta write a gestion for each fine and deactivate or
' create alerts, all within one transaction per call.
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Reglas

''' <summary>
''' NombreEntidad is set to Cartas for the Base class, and da is the data access object that every
''' method here opens, uses and closes.
''' </summary>
Public Class CartasMultas
    Inherits Base

#Region "Constructor"

    Public Sub New()
        Me.NombreEntidad = "Cartas"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Calls the public constructor first so NombreEntidad is set, then replaces the DataAccess it
    ''' created with the given one, so all later calls go through the caller's object.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Insert, delete and update differ only in the TipoSP passed to EjecutaSP; a failing stored
    ''' procedure call rolls back its own transaction, and the exception reaches the caller after
    ''' the connection is closed.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Me.EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Valor is converted to a string and passed with Columna; no connection is opened and no
    ''' transaction is begun here.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sqlCartas As New Dominios.SqlServer.Cartas(da)

        Dim dt As New Data.DataSet

        Return sqlCartas.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable

        Dim o As New Dominios.SqlServer.Cartas(da)

        Return o.Cartas_GA()
    End Function

    ''' <summary>
    ''' Tipo and Orden are passed through unchanged to Cartas_GxTipo.
    ''' </summary>
    Public Function GetxTipo(ByVal Tipo As String, ByVal Orden As String) As System.Data.DataTable

        Dim o As New Dominios.SqlServer.Cartas(da)

        Return o.Cartas_GxTipo(Tipo, Orden)
    End Function

    ''' <summary>
    ''' The entity is converted to Carta, so any other Entidad subtype fails with an invalid cast.
    ''' Insert and update send the same twelve fields in the same order, delete needs only IdCarta,
    ''' and any other TipoSP does nothing.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Brivitia.Dominios.Entidades.Carta = entidad
        Dim sp As New Dominios.SqlServer.Cartas(da)

        ' Administra Transacciones según el tipo de metodo
        Dim killDbNetTrace As Brivitia.Reglas.Base.TipoSP = tipo
        Select Case killDbNetTrace

            Case TipoSP.Insert
                sp.Cartas_I(o.IdCarta, o.NombreCarta, o.DiasDefault, o.ProximaCarta, o.Texto, o.Texto2, o.TextoRTF, o.Texto2RTF, o.Firma, o.MiraAnoEnCurso, o.EsHTML, o.Tipo)

            Case TipoSP.Update
                sp.Cartas_U(o.IdCarta, o.NombreCarta, o.DiasDefault, o.ProximaCarta, o.Texto, o.Texto2, o.TextoRTF, o.Texto2RTF, o.Firma, o.MiraAnoEnCurso, o.EsHTML, o.Tipo)

            Case TipoSP.Delete
                sp.Cartas_D(o.IdCarta)

        End Select
    End Sub

    ''' <summary>
    ''' Columns whose text is empty, which includes DBNull values, are skipped, so the entity keeps
    ''' whatever it held before. IdCarta, MiraAnoEnCurso and EsHTML are parsed without that check,
    ''' so a null in any of them throws, and the two Boolean columns must read True or False. Tipo
    ''' is copied as is and becomes an empty string when null.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.Carta, ByVal dr As System.Data.DataRow)
        With o
            .IdCarta = Integer.Parse(dr(Carta.Columnas.IdCarta.ToString).ToString)

            If String.IsNullOrEmpty(dr(Carta.Columnas.NombreCarta.ToString).ToString) = False Then
                .NombreCarta = dr(Carta.Columnas.NombreCarta.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.Firma.ToString).ToString) = False Then
                .Firma = dr(Carta.Columnas.Firma.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.DiasDefault.ToString).ToString) = False Then
                .DiasDefault = dr(Carta.Columnas.DiasDefault.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.ProximaCarta.ToString).ToString) = False Then
                .ProximaCarta = Integer.Parse(dr(Carta.Columnas.ProximaCarta.ToString).ToString)
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.Texto.ToString).ToString) = False Then
                .Texto = dr(Carta.Columnas.Texto.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.Texto2.ToString).ToString) = False Then
                .Texto2 = dr(Carta.Columnas.Texto2.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.TextoRTF.ToString).ToString) = False Then
                .TextoRTF = dr(Carta.Columnas.TextoRTF.ToString).ToString
            End If

            If String.IsNullOrEmpty(dr(Carta.Columnas.Texto2RTF.ToString).ToString) = False Then
                .Texto2RTF = dr(Carta.Columnas.Texto2RTF.ToString).ToString
            End If

            .MiraAnoEnCurso = Boolean.Parse(dr(Carta.Columnas.MiraAnoEnCurso.ToString).ToString)

            .EsHTML = Boolean.Parse(dr(Carta.Columnas.EsHTML.ToString).ToString)

            .Tipo = dr(Carta.Columnas.Tipo.ToString).ToString

        End With
    End Sub

    ''' <summary>
    ''' Builds a new Carta for each row from GetAll; an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.Carta)

        Dim dt As DataTable = Me.GetAll
        Dim o As Brivitia.Dominios.Entidades.Carta
        Dim c As New List(Of Brivitia.Dominios.Entidades.Carta)
        For Each dr As DataRow In dt.Rows
            o = New Carta
            CargarUno(o, dr)
            c.Add(o)
        Next

        Return c

    End Function

    ''' <summary>
    ''' Only the first returned row is mapped; with no rows it throws No existe la Carta instead of
    ''' returning an empty Carta.
    ''' </summary>
    Public Function GetUno(ByVal idCarta As Integer) As Brivitia.Dominios.Entidades.Carta
        Dim dt As DataTable
        Dim o As New Dominios.SqlServer.Cartas(da)

        dt = o.Cartas_G1(idCarta)
        Dim Item As New Brivitia.Dominios.Entidades.Carta
        If dt.Rows.Count > 0 Then
            Me.CargarUno(Item, dt.Rows(0))
        Else
            Throw New Exception("No existe la Carta.")
        End If

        Return Item
    End Function

    ''' <summary>
    ''' For each fine in colMultas it records a gestion, deactivates its pending letter alerts and
    ''' schedules follow-up alerts, all in one transaction, so a failure on any fine undoes the work
    ''' already done for the others.
    ''' </summary>
    Public Sub EnvioCartas(ByVal colMultas As List(Of Int64), ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer,
                           ByVal fechaLiquidacion As Date, ByVal fechaAlerta As Date, ByVal fechaLLamadasPrevias As Date)
        Dim idGestion As Int64
        Dim sqlGestiones As Brivitia.Dominios.SqlServer.GestionesMultas
        Dim sqlAlertas As Brivitia.Dominios.SqlServer.AlertasMultas

        Try

            da.OpenConection()
            da.BeginTransaction()


            Dim fechaSig As Date = DateTime.MinValue
            Dim fechaLLamadaPrevia As Date = DateTime.MinValue
            Dim dtAlertasAB As DataTable
            Dim fechaLiq As Date = DateTime.MinValue

            Dim sqlPagos As New Brivitia.Dominios.SqlServer.Pagos(da)

            sqlGestiones = New Brivitia.Dominios.SqlServer.GestionesMultas(da)
            sqlAlertas = New Brivitia.Dominios.SqlServer.AlertasMultas(da)


            Dim cancelarCarta As String = String.Empty
            Dim observacion As String = String.Empty
            Dim proximaLlamada As String = String.Empty
            Dim motivoAlertaOtras As String = "ENVIAR CARTA"


            ' For numeroCarta 21 and proximaCarta 3 the gestion reads ENVIO CARTA 1, the call
            ' alert LLAMADA POSTERIOR CARTA 1 and the letter alert ENVIAR CARTA 1 3. Case 23 sets
            ' no letter alert text, and any other number leaves all three texts empty.
            Select Case numeroCarta
                Case 10
                    fechaLiq = DateTime.Now
                    observacion = "ENVIO SENTENCIA REBELDIA"
                    proximaLlamada = "LLAMADA POSTERIOR REBELDIA 1"
                    cancelarCarta = "ENVIAR SENTENCIA REBELDIA " & proximaCarta.ToString
                Case 21
                    fechaLiq = DateTime.Now
                    observacion = "ENVIO CARTA 1"
                    proximaLlamada = "LLAMADA POSTERIOR CARTA 1"
                    cancelarCarta = "ENVIAR CARTA 1 " & proximaCarta.ToString

                Case 22
                    fechaLiq = DateTime.Now
                    observacion = "ENVIO CARTA 1 CONSTANCIA"
                    proximaLlamada = "LLAMADA POSTERIOR CARTA 1 CONSTANCIA"
                    cancelarCarta = "ENVIAR CARTA 1 CONSTANCIA " & proximaCarta.ToString
                Case 23
                    observacion = "ENVIO CARTA LIQUIDACION "
                    proximaLlamada = "LLAMADA POSTERIOR ENVIO LIQUIDACION "

            End Select


            For Each idMulta As Integer In colMultas

                ' A fresh id is fetched for every insert; idGestion is reused to hold alert ids
                ' below.
                idGestion = sqlGestiones.GetProximoId
                sqlGestiones.GestionesMultas_I(idGestion, idMulta, Date.Now(), usuario, observacion, Date.Now(), 1)

                'cancelamos las alertas del tipo nº de carta para ese expediente
                dtAlertasAB = sqlAlertas.AlertasMultas_GDeUnaMultaActivas(idMulta)


                ' The active alerts were read before this fine's new alerts are inserted, so only
                ' older ones can be deactivated. The first 12 characters, upper-cased, are
                ' compared with ENVIAR CARTA, which is exactly 12 long: ENVIAR CARTA 1 3 and
                ' enviar carta 1 constancia 2 match, ENVIAR SENTENCIA REBELDIA 11 does not, and
                ' the length check skips shorter motives so Substring cannot throw.
                For Each drAlertasAB As DataRow In dtAlertasAB.Rows
                    If drAlertasAB("MotivoAlerta").ToString.Length >= 12 AndAlso drAlertasAB("MotivoAlerta").ToString.Substring(0, 12).ToUpper = motivoAlertaOtras AndAlso
                          Boolean.Parse(drAlertasAB("Desactivar").ToString) = False Then
                        sqlAlertas.AlertasMultas_UDesactivar(Long.Parse(drAlertasAB("IdAlerta").ToString))
                    End If
                Next

                ' A call alert of type 2, dated fechaLLamadasPrevias, is added only when
                ' numeroCarta set a call text.
                If String.IsNullOrEmpty(proximaLlamada) = False Then
                    idGestion = sqlAlertas.GetProximoId
                    sqlAlertas.AlertasMultas_I(idGestion, fechaLLamadasPrevias, proximaLlamada, False, idMulta, False, 2)
                End If

                ' A letter alert of type 1 carrying cancelarCarta and dated fechaAlerta is added
                ' whenever proximaCarta is not zero.
                If proximaCarta <> 0 Then
                    idGestion = sqlAlertas.GetProximoId
                    sqlAlertas.AlertasMultas_I(idGestion, fechaAlerta, cancelarCarta, False, idMulta, False, 1)
                End If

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
    ''' Only letter 10 can be cancelled: it logs CANCELO CARTA 10 as a gestion for the fine idDato
    ''' and deactivates the matching active alerts. Any other number throws inside the Try, so the
    ''' transaction is rolled back before the exception reaches the caller.
    ''' </summary>
    Public Sub CancelarCarta(ByVal idDato As Integer, ByVal numeroCarta As Integer, ByVal usuario As String, ByVal proximaCarta As Integer)
        Dim sqlGestiones As Brivitia.Dominios.SqlServer.GestionesMultas

        Dim sqlAlertas As Brivitia.Dominios.SqlServer.AlertasMultas
        Dim dtAlertasAB As DataTable

        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim sqlPagos As New Brivitia.Dominios.SqlServer.Pagos(da)


            Dim sqlMultas As New Brivitia.Dominios.SqlServer.Multas(da)

            sqlGestiones = New Brivitia.Dominios.SqlServer.GestionesMultas(da)
            sqlAlertas = New Brivitia.Dominios.SqlServer.AlertasMultas(da)


            If numeroCarta = 10 Then
                sqlGestiones.GestionesMultas_I(sqlGestiones.GetProximoId, idDato, Date.Now(), usuario, "CANCELO CARTA " & numeroCarta.ToString, Date.Now(), 1)


                dtAlertasAB = sqlAlertas.AlertasMultas_GDeUnaMultaActivas(idDato)


                For Each drAlertasAB As DataRow In dtAlertasAB.Rows
                    ' These are exact whole-string matches, unlike the prefix match in
                    ' EnvioCartas. For example, numeroCarta 10 and proximaCarta 11 match
                    ' "ENVIAR SENTENCIA REBELDIA 11" or "LLAMADA POSTERIOR REBELDIA 1".
                    If drAlertasAB("MotivoAlerta").ToString = "ENVIAR SENTENCIA REBELDIA " & proximaCarta.ToString Or drAlertasAB("MotivoAlerta").ToString = "LLAMADA POSTERIOR REBELDIA 1" Then
                        ' Alerts already marked Desactivar are left untouched.
                        If Boolean.Parse(drAlertasAB("Desactivar").ToString) = False Then
                            sqlAlertas.AlertasMultas_UDesactivar(Long.Parse(drAlertasAB("IdAlerta").ToString))
                        End If
                    End If
                Next

            Else
                Throw New Exception("Este nro. de carta no se puede Cancelar")
            End If

            da.CommitTransaction()

        Catch ex As Exception

            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

End Class
