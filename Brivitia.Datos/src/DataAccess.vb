Imports System.Configuration
Imports System.Data.Common
Imports Brivitia.Ayudantes

''' <summary>
''' One connection, one command and at most one transaction, shared by every rule class and SQL
''' builder that is handed the same instance. The provider and the connection string come from
''' the program's .config (connection string "Brivitia"); the server and database held by
''' Conexiones replace those of the string where the program has set them.
''' Open and Begin may be nested: only the outermost Close closes the connection and only the
''' outermost Commit commits; a Rollback at any depth rolls the whole transaction back.
''' </summary>
Public Class DataAccess

    Public Enum Cadenas
        SimovilWS
    End Enum

    Private Const NombreCadena As String = "Brivitia"

    Private ReadOnly _factory As DbProviderFactory
    Private ReadOnly _connection As DbConnection
    Private _transaction As DbTransaction
    Private _command As DbCommand
    Private _aperturas As Integer
    Private _transacciones As Integer

    Public Sub New()
        Me.New(NombreCadena)
    End Sub

    ''' <summary>On the connection string of that name in the .config (Sync reads SimovilWS).</summary>
    Public Sub New(ByVal cadena As Cadenas)
        Me.New(cadena.ToString())
    End Sub

    Private Sub New(ByVal nombre As String)
        Dim cadena As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(nombre)
        If cadena Is Nothing Then
            Throw New ConfigurationErrorsException("Falta la cadena de conexión '" & nombre & "' en el archivo de configuración.")
        End If
        Dim proveedor As String = If(String.IsNullOrEmpty(cadena.ProviderName), "System.Data.SqlClient", cadena.ProviderName)
        _factory = DbProviderFactories.GetFactory(proveedor)
        _connection = _factory.CreateConnection()
        _connection.ConnectionString = ArmarCadena(cadena.ConnectionString)
    End Sub

    ''' <summary>The server and database set in Conexiones take the place of those in the string.</summary>
    Private Function ArmarCadena(ByVal cadena As String) As String
        Dim csb As New DbConnectionStringBuilder()
        csb.ConnectionString = cadena
        If Not String.IsNullOrEmpty(Conexiones.Servidor) Then
            csb(If(csb.ContainsKey("Data Source"), "Data Source", "Server")) = Conexiones.Servidor
        End If
        If Not String.IsNullOrEmpty(Conexiones.Base) Then
            csb(If(csb.ContainsKey("Initial Catalog"), "Initial Catalog", "Database")) = Conexiones.Base
        End If
        Return csb.ConnectionString
    End Function

    Public ReadOnly Property Connection() As DbConnection
        Get
            Return _connection
        End Get
    End Property

    Public ReadOnly Property Transaction() As DbTransaction
        Get
            Return _transaction
        End Get
    End Property

    ''' <summary>The command callers fill with text and parameters and hand to ExecuteNonQuery.</summary>
    Public ReadOnly Property Command() As DbCommand
        Get
            If _command Is Nothing Then
                _command = _connection.CreateCommand()
            End If
            Return _command
        End Get
    End Property

    Public Sub OpenConection()
        If _connection.State <> ConnectionState.Open Then
            _connection.Open()
            _aperturas = 0
        End If
        _aperturas += 1
    End Sub

    Public Sub CloseConection()
        If _aperturas > 0 Then _aperturas -= 1
        If _aperturas = 0 Then
            If _transaction IsNot Nothing Then
                _transaction.Rollback()
                FinTransaccion()
            End If
            _connection.Close()
        End If
    End Sub

    Public Sub BeginTransaction()
        If _transaction Is Nothing Then
            If _connection.State <> ConnectionState.Open Then OpenConection()
            _transaction = _connection.BeginTransaction()
            _transacciones = 0
        End If
        _transacciones += 1
    End Sub

    Public Sub CommitTransaction()
        If _transaction Is Nothing Then Return
        _transacciones -= 1
        If _transacciones <= 0 Then
            _transaction.Commit()
            FinTransaccion()
        End If
    End Sub

    Public Sub RollbakTransaction()
        If _transaction Is Nothing Then Return
        _transaction.Rollback()
        FinTransaccion()
    End Sub

    Private Sub FinTransaccion()
        _transaction.Dispose()
        _transaction = Nothing
        _transacciones = 0
    End Sub

    ''' <summary>Runs a query inside the open transaction; like any data adapter, it opens a closed connection for the query and closes it after.</summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Using cmd As DbCommand = CrearComando(sql)
            Using adaptador As DbDataAdapter = _factory.CreateDataAdapter()
                adaptador.SelectCommand = cmd
                Dim dt As New DataTable()
                adaptador.Fill(dt)
                Return dt
            End Using
        End Using
    End Function

    ''' <summary>Runs the command the caller prepared (see Command) on this connection and transaction; like the
    ''' data adapter of GetDataTable, it opens a closed connection for the command and closes it after.</summary>
    Public Function ExecuteNonQuery(ByVal cmd As DbCommand) As Integer
        cmd.Connection = _connection
        cmd.Transaction = _transaction
        Dim abrir As Boolean = _connection.State <> ConnectionState.Open
        If abrir Then OpenConection()
        Try
            Return cmd.ExecuteNonQuery()
        Finally
            If abrir Then CloseConection()
            If cmd Is _command Then
                _command.Dispose()
                _command = Nothing
            End If
        End Try
    End Function

    ''' <summary>Runs a command of that type (a stored procedure by name, or text) with the values as its parameters, in order.</summary>
    Public Function ExecuteNonQuery(ByVal texto As String, ByVal tipo As CommandType, ByVal valores() As Object) As Integer
        Using cmd As DbCommand = CrearComando(texto)
            cmd.CommandType = tipo
            For Each valor As Object In valores
                Dim parametro As DbParameter = cmd.CreateParameter()
                parametro.Value = If(valor, DBNull.Value)
                cmd.Parameters.Add(parametro)
            Next
            Return ExecuteNonQuery(cmd)
        End Using
    End Function

    Private Function CrearComando(ByVal sql As String) As DbCommand
        Dim cmd As DbCommand = _connection.CreateCommand()
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Transaction = _transaction
        Return cmd
    End Function

End Class
