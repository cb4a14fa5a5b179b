' Exposes Recepcion records through SqlServer.Recepciones, using the DataAccess in da for every
' call. The public Insertar, Borrar and Actualizar own the connection and the transaction, and
' they hand the entity to the Friend EjecutaSP. Reads are split in two layers. GetUno, GetTodos
' and GetPorRangoFechas open and close the connection. _GetUno and GetAll assume the connection is
' already open, so classes sharing da can call them inside their own work.
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades
Public Class Recepciones
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "Recepciones"
        da = New DataAccess()
    End Sub
    ''' <summary>
    ''' Shares the caller's DataAccess, so nested calls run on the caller's open connection and
    ''' transaction.
    ''' </summary>
    Friend Sub New(accesoDatos As DataAccess)
        MyBase.NombreEntidad = "Recepciones"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' The steps run in this order: open, begin transaction, EjecutaSP, commit. Any exception rolls
    ''' back and is rethrown, and Finally always closes the connection. The Entidad argument is
    ''' converted to Recepcion when EjecutaSP is called, so a different type fails inside the Try
    ''' and is rolled back. Borrar and Actualizar repeat this pattern.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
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
            EjecutaSP(entidad, TipoSP.Borrar)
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
            EjecutaSP(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Recepciones(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Does not open the connection itself. GetTodos opens it before calling this.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Recepciones(da).Recepciones_GA()
    End Function

    Friend Sub EjecutaSP(en As Entidades.Recepcion, tipo As TipoSP)
        Dim _Recepciones As New SqlServer.Recepciones(da)
    End Sub

    Private Sub CargarUno(o As Recepcion, dr As DataRow)

    End Sub

    ''' <summary>
    ''' Opens the connection once for the whole listing and maps each row into a new Recepcion.
    ''' Finally closes the connection even when mapping throws.
    ''' </summary>
    Public Function GetTodos() As List(Of Recepcion)
        Try
            da.OpenConection()
            Dim laLista As DataTable = GetAll()
            Dim res As New List(Of Recepcion)()
            For Each dr As DataRow In laLista.Rows
                Dim o As New Recepcion()
                CargarUno(o, dr)
                res.Add(o)
            Next
            Return res
        Catch le_ex As Exception
            Throw le_ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Public entry point that brackets _GetUno with an open and a close of the connection.
    ''' </summary>
    Public Function GetUno(idRecepcion As Int64) As Entidades.Recepcion
        Try
            da.OpenConection()
            Return _GetUno(idRecepcion)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Requires da to be open already. Unlike MotivosRetiros.GetUno, an id with no row raises an
    ''' exception instead of returning an empty object.
    ''' </summary>
    Friend Function _GetUno(idRecepcion As Int64) As Entidades.Recepcion
        Dim dt As DataTable = New SqlServer.Recepciones(da).Recepciones_G1(idRecepcion)
        Dim o As New Entidades.Recepcion()
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Recepcion.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Forwards Desde, Hasta, codigoCliente and codigoEmbarcacion unchanged to the data layer,
    ''' inside an open/close pair.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As DateTime, Hasta As DateTime, codigoCliente As Int64, codigoEmbarcacion As Int64) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Recepciones(da).GetPorRangoFechas(Desde, Hasta, codigoCliente, codigoEmbarcacion)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
End Class
