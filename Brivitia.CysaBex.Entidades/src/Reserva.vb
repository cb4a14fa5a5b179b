' Reservation entity for a boat outing: client, boat, Timonel, passengers, departure and arrival
' times, destination, state, and the users, devices and app versions recorded for the Botado and
' Izado steps. Estados holds the stored state codes, and EstadoReserva turns one into display
' text. Only members marked DataMember are serialized under the data contract. IdCliente,
' IdEmbarcacion, IdNave, the Botado/Izado user, device and version fields, SaldoCtaCte,
' CantidadFactPendientes and Semaforo therefore stay out of that output. Related objects
' (Embarcacion, Cliente, Timonel, Cama, DestinoENT) are created empty on first read, so they never
' read as Nothing.
Imports System.Runtime.Serialization

<DataContract>
Public Class Reserva
    Inherits Entidad

#Region " Métodos "

    ''' <summary>
    ''' Upper-case codes that a reservation's Estado is compared against. EstadoReserva maps exactly
    ''' these seven values, so a new code added here also needs a Case there, or it displays as NO
    ''' DECLARADO.
    ''' </summary>
    Public Class Estados
        Public Const Alta As String = "ALTA"
        Public Const Activa As String = "ACTIVA"
        Public Const Botado As String = "BOTADO"
        Public Const Cancelada As String = "CANCELADA"
        Public Const Inactiva As String = "INACTIVA"
        Public Const Vencida As String = "VENCIDA"
        Public Const Finalizada As String = "FINALIZADA"
    End Class


    ''' <summary>
    ''' Reads no instance state and only matches its argument. Select Case compares strings under
    ''' the project's Option Compare setting. With the default binary setting, only the exact
    ''' upper-case code matches: EstadoReserva("VENCIDA") gives "Vencida", while "vencida", Nothing
    ''' or any other text falls to Case Else.
    ''' </summary>
    Public Function EstadoReserva(e As String) As String
        Select Case e
            Case Estados.Alta
                Return "Alta"
            Case Estados.Activa
                Return "Activa"
            Case Estados.Botado
                Return "Botado"
            Case Estados.Cancelada
                Return "Cancelada"
            Case Estados.Inactiva
                Return "Inactiva"
            Case Estados.Vencida
                Return "Vencida"
            Case Estados.Finalizada
                Return "Finalizada"
            Case Else
                Return "NO DECLARADO"
        End Select
    End Function

    ''' <summary>
    ''' Three string keys named by traffic-light colour, kept as constants so callers refer to them
    ''' by name instead of repeating the literals.
    ''' </summary>
    Public Class SemaforoPorDeuda
        'Semáforo
        Public Const Verde As String = "RESERVASEMAFOROVERDE"

        Public Const Amarillo As String = "RESERVASEMAFOROAMARILLO"

        Public Const Rojo As String = "RESERVASEMAFOROAROJO"

    End Class

#End Region

#Region " Enumerados "

    ''' <summary>
    ''' Columns numbered from 0 (IdReserva) to 36 (IdBoton) in declared order, so inserting or
    ''' moving a member renumbers every later one. Several names differ from the nearby property
    ''' names, for example FechaHoraBotada beside FechaBotado, UsuarioAlta beside UsuarioSolicitud
    ''' and VersionCodeBotado beside AppVersionCodeBotado. Observacion, NombreCompletoTimonel,
    ''' FechaReserva, HoraLlegadaPrevista and IdBoton have no property in this class.
    ''' </summary>
    Public Enum Columnas
        IdReserva
        IdEmbarcacion
        IdCliente
        CantidadPasajeros
        FechaHoraSalida
        FechaHoraLlegada
        IdDestino
        DestinoLibre
        EsEfectiva
        Estado
        Activo
        IdTimonel
        NombreTimonel
        FechaAlta
        FechaHoraBotada
        FechaHoraIzada
        IdNave
        UsuarioAlta
        UsuarioBotado
        UsuarioIzado
        DeviceIdBotado
        DeviceIdIzado
        VersionCodeBotado
        VersionCodeIzado
        VersionNameBotado
        VersionNameIzado
        IdTurnoUnico
        ActualizaVtoTimonel
        IdCama
        SaldoCtaCte
        CantidadFactPendientes
        Semaforo
        Observacion
        NombreCompletoTimonel
        FechaReserva
        HoraLlegadaPrevista
        IdBoton
    End Enum

#End Region

#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Wrapper over the public _IdReserva property, which alone carries DataMember. The id is
    ''' therefore serialized under the name _IdReserva, and setting either property changes the same
    ''' stored value.
    ''' </summary>
    Public Overloads Property IdReserva As Long
        Get
            Return _IdReserva
        End Get
        Set(ByVal value As Long)
            _IdReserva = value
        End Set
    End Property

    <DataMember>
    Public Property _IdReserva As Long


    ''' <summary>
    ''' IdTimonel forwards to _IdTimonel, which forwards to this field, so all three hold one value.
    ''' None of them is a DataMember, and nothing here ties the value to the Timonel object.
    ''' </summary>
    Private __IdTimonel As Long
    Public Overloads Property IdTimonel As Long
        Get
            Return _IdTimonel
        End Get
        Set(ByVal value As Long)
            _IdTimonel = value
        End Set
    End Property

    Public Property _IdTimonel As Long
        Get
            Return __IdTimonel
        End Get
        Set(ByVal value As Long)
            __IdTimonel = value
        End Set
    End Property


    ''' <summary>
    ''' Declared as Integer, while ClienteRespuesta and ClienteCtaCteRespuesta carry IdCliente as
    ''' Long. Converting a Long above 2,147,483,647 into this property raises OverflowException. It
    ''' is also kept apart from the Cliente object, so setting one does not update the other.
    ''' </summary>
    Private _IdCliente As Integer
    Public Property IdCliente() As Integer
        Get
            Return Me._IdCliente
        End Get
        Set(ByVal value As Integer)
            Me._IdCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of the Embarcacion object and not a DataMember, so data-contract serialization
    ''' does not write it. EmbarcacionRespuesta holds the same kind of id as Long.
    ''' </summary>
    Private _IdEmbarcacion As Integer
    Public Property IdEmbarcacion() As Integer
        Get
            Return Me._IdEmbarcacion
        End Get
        Set(ByVal value As Integer)
            _IdEmbarcacion = value
        End Set
    End Property

    Private _NombreTimonel As String
    Public Property NombreTimonel() As String
        Get
            Return Me._NombreTimonel
        End Get
        Set(ByVal value As String)
            Me._NombreTimonel = value
        End Set
    End Property

    ''' <summary>
    ''' IdCama is text and is independent of the Cama object below. Neither is serialized under the
    ''' data contract.
    ''' </summary>
    Private _IdCama As String
    Public Property IdCama() As String
        Get
            Return Me._IdCama
        End Get
        Set(ByVal value As String)
            Me._IdCama = value
        End Set
    End Property

    ''' <summary>
    ''' Created empty on first read, so code can set Embarcacion's members without a null check. A
    ''' serializer reading this property also gets that empty instance instead of Nothing.
    ''' </summary>
    Private _embarcacion As Embarcacion
    <DataMember>
    Public Property Embarcacion() As Embarcacion
        Get
            If _embarcacion Is Nothing Then
                _embarcacion = New Embarcacion
            End If

            Return _embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            _embarcacion = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same lazy creation as Embarcacion. Cliente and Timonel are both of type Cliente but
    ''' have separate fields, so each is created on its own.
    ''' </summary>
    Private _cliente As Cliente
    <DataMember>
    Public Property Cliente() As Cliente
        Get
            If _cliente Is Nothing Then
                _cliente = New Cliente
            End If

            Return _cliente
        End Get
        Set(ByVal value As Cliente)
            _cliente = value
        End Set
    End Property

    Private _CantidadPasajeros As Integer
    <DataMember>
    Public Property CantidadPasajeros() As Integer
        Get
            Return Me._CantidadPasajeros
        End Get
        Set(ByVal value As Integer)
            Me._CantidadPasajeros = value
        End Set
    End Property

    Private _FechaHoraSalida As DateTime
    <DataMember>
    Public Property FechaHoraSalida() As DateTime
        Get
            Return Me._FechaHoraSalida
        End Get
        Set(ByVal value As DateTime)
            Me._FechaHoraSalida = value
        End Set
    End Property

    Private _FechaHoraLlegada As DateTime
    <DataMember>
    Public Property FechaHoraLlegada() As DateTime
        Get
            Return Me._FechaHoraLlegada
        End Get
        Set(ByVal value As DateTime)
            Me._FechaHoraLlegada = value
        End Set
    End Property

    ''' <summary>
    ''' Destination object from the Brivitia.Entidades namespace, created empty on first read.
    ''' DestinoLibre beside it holds the destination as free text, and no code here keeps the two
    ''' consistent.
    ''' </summary>
    Private _destinoEnt As Brivitia.Entidades.Destino

    <DataMember>
    Public Property DestinoENT() As Brivitia.Entidades.Destino
        Get
            If _destinoEnt Is Nothing Then
                _destinoEnt = New Brivitia.Entidades.Destino
            End If

            Return _destinoEnt
        End Get
        Set(ByVal value As Brivitia.Entidades.Destino)
            _destinoEnt = value
        End Set
    End Property

    Private _DestinoLibre As String
    <DataMember>
    Public Property DestinoLibre() As String
        Get
            Return _DestinoLibre
        End Get
        Set(ByVal value As String)
            _DestinoLibre = value
        End Set
    End Property

    Private _EsEfectiva As Boolean
    <DataMember>
    Public Property EsEfectiva() As Boolean
        Get
            Return Me._EsEfectiva
        End Get
        Set(ByVal value As Boolean)
            Me._EsEfectiva = value
        End Set
    End Property

    ''' <summary>
    ''' EstadoReserva compares this value against the Estados codes and returns "NO DECLARADO" for
    ''' any other value.
    ''' </summary>
    Private _Estado As String
    <DataMember>
    Public Property Estado() As String
        Get
            Return _Estado
        End Get
        Set(ByVal value As String)
            _Estado = value
        End Set
    End Property

    Private _Activo As Boolean
    <DataMember>
    Public Property Activo() As Boolean
        Get
            Return Me._Activo
        End Get
        Set(ByVal value As Boolean)
            Me._Activo = value
        End Set
    End Property

    Private _timonel As Cliente
    <DataMember>
    Public Property Timonel() As Cliente
        Get
            If _timonel Is Nothing Then
                _timonel = New Cliente
            End If

            Return _timonel
        End Get
        Set(ByVal value As Cliente)
            _timonel = value
        End Set
    End Property

    ''' <summary>
    ''' Created lazily like the other related objects, but it has no DataMember, so it is not
    ''' serialized under the data contract.
    ''' </summary>
    Private _cama As Cama
    Public Property Cama() As Cama
        Get
            If _cama Is Nothing Then
                _cama = New Cama
            End If

            Return _cama
        End Get
        Set(ByVal value As Cama)
            _cama = value
        End Set
    End Property

    ''' <summary>
    ''' Non-nullable, so an unset date reads as DateTime.MinValue, and callers must treat that value
    ''' as no date themselves. FechaBotado and FechaIzado behave the same way.
    ''' </summary>
    Private _FechaSolicitud As DateTime
    <DataMember>
    Public Property FechaSolicitud() As DateTime
        Get
            Return Me._FechaSolicitud
        End Get
        Set(ByVal value As DateTime)
            Me._FechaSolicitud = value
        End Set
    End Property

    Private _FechaBotado As DateTime
    <DataMember>
    Public Property FechaBotado() As DateTime
        Get
            Return Me._FechaBotado
        End Get
        Set(ByVal value As DateTime)
            Me._FechaBotado = value
        End Set
    End Property

    Private _FechaIzado As DateTime
    <DataMember>
    Public Property FechaIzado() As DateTime
        Get
            Return Me._FechaIzado
        End Get
        Set(ByVal value As DateTime)
            Me._FechaIzado = value
        End Set
    End Property

    Private _IdNave As Integer
    Public Property IdNave() As Integer
        Get
            Return _IdNave
        End Get
        Set(ByVal value As Integer)
            _IdNave = value
        End Set
    End Property

    ''' <summary>
    ''' The user, device id, app version code and app version name fields come in Botado/Izado
    ''' pairs. None of them is a DataMember.
    ''' </summary>
    Private _UsuarioSolicitud As String
    Public Property UsuarioSolicitud() As String
        Get
            Return _UsuarioSolicitud
        End Get
        Set(ByVal value As String)
            _UsuarioSolicitud = value
        End Set
    End Property

    Private _UsuarioBotado As String
    Public Property UsuarioBotado() As String
        Get
            Return _UsuarioBotado
        End Get
        Set(ByVal value As String)
            _UsuarioBotado = value
        End Set
    End Property

    Private _UsuarioIzado As String
    Public Property UsuarioIzado() As String
        Get
            Return _UsuarioIzado
        End Get
        Set(ByVal value As String)
            _UsuarioIzado = value
        End Set
    End Property

    Private _DeviceIdBotado As String
    Public Property DeviceIdBotado() As String
        Get
            Return _DeviceIdBotado
        End Get
        Set(ByVal value As String)
            _DeviceIdBotado = value
        End Set
    End Property

    Private _DeviceIdIzado As String
    Public Property DeviceIdIzado() As String
        Get
            Return _DeviceIdIzado
        End Get
        Set(ByVal value As String)
            _DeviceIdIzado = value
        End Set
    End Property

    Private _AppVersionCodeBotado As String
    Public Property AppVersionCodeBotado() As String
        Get
            Return _AppVersionCodeBotado
        End Get
        Set(ByVal value As String)
            _AppVersionCodeBotado = value
        End Set
    End Property

    Private _AppVersionCodeIzado As String
    Public Property AppVersionCodeIzado() As String
        Get
            Return _AppVersionCodeIzado
        End Get
        Set(ByVal value As String)
            _AppVersionCodeIzado = value
        End Set
    End Property

    Private _AppVersionNameBotado As String
    Public Property AppVersionNameBotado() As String
        Get
            Return _AppVersionNameBotado
        End Get
        Set(ByVal value As String)
            _AppVersionNameBotado = value
        End Set
    End Property

    Private _AppVersionNameIzado As String
    Public Property AppVersionNameIzado() As String
        Get
            Return _AppVersionNameIzado
        End Get
        Set(ByVal value As String)
            _AppVersionNameIzado = value
        End Set
    End Property

    Private _IdTurnoUnico As String
    Public Property IdTurnoUnico() As String
        Get
            Return _IdTurnoUnico
        End Get
        Set(ByVal value As String)
            _IdTurnoUnico = value
        End Set
    End Property


    Private _ActualizaVtoTimonel As Boolean
    Public Property ActualizaVtoTimonel() As Boolean
        Get
            Return _ActualizaVtoTimonel
        End Get
        Set(ByVal value As Boolean)
            _ActualizaVtoTimonel = value
        End Set
    End Property


    ''' <summary>
    ''' Nullable, so Nothing can mean the balance was not set, as distinct from a zero balance;
    ''' HasValue tells the two apart. CantidadFactPendientes and Semaforo follow the same pattern,
    ''' and none of the three is serialized.
    ''' </summary>
    Private _SaldoCtaCte As Decimal?
    Public Property SaldoCtaCte() As Decimal?
        Get
            Return _SaldoCtaCte
        End Get
        Set(ByVal value As Decimal?)
            _SaldoCtaCte = value
        End Set
    End Property

    Private _CantidadFactPendientes As Integer?
    Public Property CantidadFactPendientes() As Integer?
        Get
            Return _CantidadFactPendientes
        End Get
        Set(ByVal value As Integer?)
            _CantidadFactPendientes = value
        End Set
    End Property

    Private _Semaforo As Integer?
    Public Property Semaforo() As Integer?
        Get
            Return _Semaforo
        End Get
        Set(ByVal value As Integer?)
            _Semaforo = value
        End Set
    End Property


#End Region


End Class
