Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Base de las clases de reglas. Cada regla trabaja con un DataAccess (da), que comparte con los
''' armadores de SQL y con las otras reglas a las que se lo pasa, de modo que todas usan la misma
''' conexión y transacción.
''' </summary>
Public Class Base

    ''' <summary>
    ''' Tipo de operación de grabación. Cada nombre que usan las reglas tiene el valor de lo que
    ''' significa: alta, modificación, baja, combinación (merge) o modificación de una línea.
    ''' </summary>
    Public Enum TipoSP
        Insertar = 1
        Insert = 1
        _I = 1
        _Insert = 1
        Nuevo = 1
        Insercion = 1
        Grabar = 1
        Actualizar = 2
        Update = 2
        _U = 2
        _Update = 2
        Modificacion = 2
        Actualizacion = 2
        Borrar = 3
        Delete = 3
        _D = 3
        _Delete = 3
        Eliminacion = 3
        Merge = 4
        UpdateOne = 5
    End Enum

    ''' <summary>
    ''' Qué hace CargaEntidad cuando la consulta no devuelve filas: devolver una entidad vacía,
    ''' devolver Nothing o lanzar una excepción con el mensaje.
    ''' </summary>
    Public Enum AccionesSiNoExisteRegistro
        Vacio = 1
        Devolver_EntidadVacia = 1
        DevuelveCero = 1
        Nulo = 2
        Nula = 2
        RetornaNulo = 2
        DevuelveNothing = 2
        SiNoExisteDevuelveNothing = 2
        Devolver_Nothing = 2
        Ninguna = 2
        Excepcion = 3
        Exception = 3
        SiNoExisteDevuelveExcepcion = 3
        Informar = 3
    End Enum

    Protected da As DataAccess

    ''' <summary>
    ''' Nombre de la entidad que maneja la regla (lo fija cada constructor).
    ''' </summary>
    Protected Property NombreEntidad As String

    Public Sub New()
    End Sub

#Region "ABM"

    Public Overridable Sub Insertar(ByVal entidad As Entidad)
        Throw New NotSupportedException(NombreEntidad & ": no admite altas.")
    End Sub

    Public Overridable Sub Actualizar(ByVal entidad As Entidad)
        Throw New NotSupportedException(NombreEntidad & ": no admite modificaciones.")
    End Sub

    Public Overridable Sub Borrar(ByVal entidad As Entidad)
        Throw New NotSupportedException(NombreEntidad & ": no admite bajas.")
    End Sub

    Public Overridable Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Throw New NotSupportedException(NombreEntidad & ": no admite búsquedas.")
    End Function

    Public Overridable Function GetAll() As DataTable
        Throw New NotSupportedException(NombreEntidad & ": no admite listar todos.")
    End Function

#End Region

#Region "Conexión y transacción"

    ''' <summary>
    ''' Ejecuta la acción dentro de una transacción: confirma si termina bien y deshace todo si
    ''' lanza una excepción, que sigue hacia el llamador. Dentro de una transacción ya abierta
    ''' sobre el mismo da, sólo la más externa confirma.
    ''' </summary>
    Protected Sub EjecutaConTransaccion(ByVal accion As Action)
        da.OpenConection()
        Try
            da.BeginTransaction()
            Try
                accion()
                da.CommitTransaction()
            Catch
                da.RollbakTransaction()
                Throw
            End Try
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Ejecuta la función con la conexión abierta y devuelve su resultado.
    ''' </summary>
    Protected Function EjecutaConConexion(Of T)(ByVal f As Func(Of T)) As T
        da.OpenConection()
        Try
            Return f()
        Finally
            da.CloseConection()
        End Try
    End Function

    Protected Sub EjecutaConConexion(ByVal accion As Action)
        da.OpenConection()
        Try
            accion()
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Carga de entidades"

    ''' <summary>
    ''' Una entidad por fila: crear la hace y cargar la llena desde la fila.
    ''' </summary>
    Protected Function CargaLista(Of T)(ByVal dt As DataTable, ByVal cargar As Action(Of T, DataRow), ByVal crear As Func(Of T)) As List(Of T)
        Dim lista As New List(Of T)
        For Each dr As DataRow In dt.Rows
            Dim o As T = crear()
            cargar(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' La entidad de la primera fila; si no hay filas, hace lo que pide accion (mensaje sólo se
    ''' evalúa para la excepción).
    ''' </summary>
    Protected Function CargaEntidad(Of T)(ByVal dt As DataTable, ByVal cargar As Action(Of T, DataRow), ByVal crear As Func(Of T),
                                          ByVal accion As AccionesSiNoExisteRegistro, ByVal mensaje As Func(Of String)) As T
        If dt.Rows.Count = 0 Then
            Select Case accion
                Case AccionesSiNoExisteRegistro.Vacio
                    Return crear()
                Case AccionesSiNoExisteRegistro.Excepcion
                    Throw New Brivitia.Ayudantes.BrivitiaException(mensaje())
                Case Else
                    Return Nothing
            End Select
        End If
        Dim o As T = crear()
        cargar(o, dt.Rows(0))
        Return o
    End Function

#End Region

End Class
