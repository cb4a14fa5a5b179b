' Business rules for property records: the class turns Inmueble entities into calls on the
' SqlServer Inmuebles data class and turns its rows back into Inmueble objects. Insertar,
' Actualizar and Borrar all go through EjecutaSP. EjecutaSP opens the DataAccess connection,
' starts a transaction, runs the write and then recalculates participation coefficients before
' committing, so a write and its recalculation succeed or fail together. Read methods either call
' the data class directly on da or wrap the call in their own open, begin, commit and close
' sequence. GetTodos, GetUno and GetPorPropietario share CargarUno to map each row to an entity.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Datos
Imports Brivitia.Datos
Imports Brivitia.SiCAP.SqlServer

Public Class Inmuebles
    Inherits Base

#Region "Constructor"

    Public Sub New()
        NombreEntidad = "Inmuebles"
        da = New DataAccess

    End Sub

    ''' <summary>
    ''' Runs the parameterless constructor first so NombreEntidad is set, then discards the
    ''' DataAccess it created and keeps the caller's, so work done here shares that caller's
    ''' connection.
    ''' </summary>
    Public Sub New(accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Abstractos N2"

    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    ''' <summary>
    ''' The column and the value are passed on as text; Valor must not be Nothing, since ToString is
    ''' called on it.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Entidades.Buscar) As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        dt = daIns.Buscar(entidad.Columna, entidad.Valor.ToString)
        Return dt
    End Function

    Public Overrides Function GetAll() As DataTable
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        dt = daIns.Inmuebles_GA()
        Return dt
    End Function

    Public Function GetInmueblesExp() As DataTable
        Dim dt As DataTable
        Dim dai As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        dt = dai.InmueblesPaganExp()
        Return dt
    End Function

#End Region

#Region "Aplicar SP"

    ''' <summary>
    ''' Casts to Inmueble, so another entity type throws InvalidCastException before the connection
    ''' opens. If the write or any coefficient update throws, everything is rolled back, the
    ''' exception is rethrown and Finally still closes the connection.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Entidades.Entidad, tipo As TipoSP)
        Dim esimp As Inmueble = DirectCast(entidad, Inmueble)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim daIns As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
            Select Case tipo
                Case TipoSP._I
                    ' Insert and update send the same eight values; TipoInmueble and Sector must
                    ' be set on the entity, because their ids are read from them.
                    daIns.Inmuebles_I(esimp.IdInmueble, esimp.Direccion, esimp.Superficie, esimp.CoefParticipacion, esimp.TipoInmueble.IdTipoInmueble, esimp.Sector.IdSector, esimp.PagaExpensas, esimp.NumeroCatastro)
                Case TipoSP._U
                    daIns.Inmuebles_U(esimp.IdInmueble, esimp.Direccion, esimp.Superficie, esimp.CoefParticipacion, esimp.TipoInmueble.IdTipoInmueble, esimp.Sector.IdSector, esimp.PagaExpensas, esimp.NumeroCatastro)
                Case TipoSP._D
                    daIns.Inmuebles_D(esimp.IdInmueble)
            End Select
            'para recalcular los coef. de participacion
            'invocamos a GetSupInmuebles para obtener las superficies de los que pagan expensas
            Dim dtS As DataTable
            ' supTot starts at zero, so after the first loop it is the plain sum of the returned
            ' surfaces.
            Dim supTot As Decimal
            Dim coef As Decimal
            dtS = daIns.GetSupInmuebles()
            For Each dr As DataRow In dtS.Rows
                supTot = supTot + Decimal.Parse(dr("Superficie").ToString)
            Next
            '1ro recorremos la tabla para obtener la super tot
            'segundo recorremos la tabla para cargar los coeficientes
            '3ro recorremos aquellos inmuebles que no pagan expensas para ponerles en 0 las expensas
            For Each dr As DataRow In dtS.Rows
                ' Each coefficient is the row's share of the total as a percentage: surfaces 50
                ' and 150 give a total of 200 and coefficients 25 and 75. If rows exist but the
                ' total is zero, Decimal division throws and the write is rolled back.
                coef = (Decimal.Parse(dr("Superficie").ToString) / supTot) * 100
                'aca invocar a la actualizacion del coeficiente
                daIns.CoefParticipacion_U(Integer.Parse(dr("IdInmueble").ToString), coef)
            Next
            ' These updates run after the first loop, so any property returned here ends with a
            ' coefficient of zero even if the first loop had given it a value.
            Dim dtCeroCoef As DataTable
            dtCeroCoef = daIns.GetInmuebNoPaganExp()
            For Each dr As DataRow In dtCeroCoef.Rows
                coef = Decimal.Zero
                daIns.CoefParticipacion_U(Integer.Parse(dr("IdInmueble").ToString), coef)
            Next
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Each row costs one extra query to load its Sector. NumeroCatastro is read as text.
    ''' pagaExpensas must hold text that Boolean.Parse accepts.
    ''' </summary>
    Private Sub CargarUno(o As Inmueble, dr As DataRow)
        ' Writes into the existing TipoInmueble object instead of creating one, so o must already
        ' hold a TipoInmueble. Each Parse throws on a missing or malformed value, which stops
        ' GetTodos or GetPorPropietario from building their list.
        With o
            o.IdInmueble = Integer.Parse(dr(Inmueble.Columnas.IdInmueble.ToString).ToString)
            .Direccion = dr(Inmueble.Columnas.Direccion.ToString).ToString()
            .Superficie = Decimal.Parse(dr(Inmueble.Columnas.Superficie.ToString).ToString)
            .CoefParticipacion = Decimal.Parse(dr(Inmueble.Columnas.CoefParticipacion.ToString).ToString)
            .TipoInmueble.IdTipoInmueble = dr(Inmueble.Columnas.IdTipoInmueble.ToString).ToString
            .Sector = New Sectores(da).GetUno(dr(Inmueble.Columnas.IdSector.ToString).ToString)
            .PagaExpensas = Boolean.Parse(dr(Inmueble.Columnas.pagaExpensas.ToString).ToString)
            .NumeroCatastro = dr("NumeroCatastro").ToString

        End With
    End Sub

    ''' <summary>
    ''' Builds one Inmueble per GetAll row in the table's order; an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Inmueble)
        Dim dt As DataTable = GetAll()
        Dim o As Inmueble
        Dim lista As New List(Of Inmueble)

        For Each dr As DataRow In dt.Rows

            o = New Inmueble()
            CargarUno(o, dr)

            lista.Add(o)

        Next

        Return lista
    End Function

    Public Function GetUno(ByVal idInmueble As Integer) As Inmueble
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        dt = daIns.Inmuebles_G1(idInmueble)
        Dim o As New Inmueble

        ' Throws when the id finds no row; if several rows come back, only the first is used.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No Existe el Inmueble.")
        End If

        Return o
    End Function

#End Region

#Region "Metodos Generador ver despues borrar"
    Public Function GetPorPropietario(ByVal idCliente As Long) As List(Of Inmueble)
        Dim dt As DataTable
        Dim daIns As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        Dim lista As New List(Of Inmueble)
        Dim oImn As Inmueble
        dt = daIns.Inmuebles_GetPorPropietario(idCliente)

        For Each dr As DataRow In dt.Rows
            oImn = New Inmueble()
            CargarUno(oImn, dr)
            lista.Add(oImn)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Runs the query inside its own opened connection and transaction, commits on success, rolls
    ''' back and rethrows on any error, and always closes the connection.
    ''' </summary>
    Public Function GetInmueblesPropietarios(ByVal IdInmueble As Integer, ByVal idCliente As Long, ByVal PagaExpensas As String, ByVal EsTitular As String) As DataTable
        Dim datos As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            datos = New SqlServer.Inmuebles(da).GetInmueblesPropietarios(IdInmueble, idCliente, PagaExpensas, EsTitular)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
        Return datos

    End Function
    Public Function GetInmueblesAdicional(ByVal Adicional As Integer) As DataTable
        Dim datos As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            datos = New SqlServer.Inmuebles(da).GetInmueblesAdicional(Adicional)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
        Return datos

    End Function
#End Region

#Region "Metodos de Configuracion"
    Public Function GetInmuebSinProp() As DataTable
        Dim dt As DataTable
        Dim dai As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        Try
            da.OpenConection()
            da.BeginTransaction()
            dt = dai.GetInmuebSinProp()
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Returns 0 when no row comes back or maximo is empty, which is what a database null becomes
    ''' after ToString; otherwise it returns the parsed value, and a non-integer value throws.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim daInm As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        Dim dt As DataTable
        Dim cant As Integer = 0

        dt = daInm.Inmuebles_GetIdMaximo()

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                cant = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If

        Return cant
    End Function
#End Region

#Region "Feature Expensas"
    ''' <summary>
    ''' Uses the same open, begin, commit and close sequence as GetInmuebSinProp.
    ''' </summary>
    Public Function GetInmuebPaganExpensas() As DataTable
        Dim dt As DataTable
        Dim dai As New Brivitia.SiCAP.SqlServer.Inmuebles(da)
        Try
            da.OpenConection()
            da.BeginTransaction()
            dt = dai.GetInmuebPaganExpensas()
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
        Return dt
    End Function
#End Region

End Class
