''' <summary>
''' A rack (cama) in a shed (nave) where a boat is stored; rent and charges may be set per rack.
''' </summary>
<Serializable()>
Public Class Cama
    Inherits Entidad

    Public Property IdCama As Integer
    Public Property CodigoCama As String
    Public Property IdNave As Short
    Public Property NombreNave As String
    Public Property Lado As String
    Public Property Fila As String
    Public Property Columna As String
    Public Property Posicion As Integer
    Public Property m3 As Decimal
    Public Property Estado As String
    Public Property Coeficiente As Decimal
    ''' <summary>
    ''' Nullable, so a rack with no possession date holds Nothing rather than Date.MinValue.
    ''' </summary>
    Public Property FechaPosesion As Date?
    Public Property SeUtilizaEnCargos As Boolean
    ''' <summary>
    ''' Nothing means no rent of its own is set on the rack. The category's rent stays readable
    ''' through ImporteAlquilerCategoria.
    ''' </summary>
    Public Property ImporteAlquiler As Decimal?
    Public Property PeriodoDesdeImpAlquiler As Integer?
    Public Property PeriodoHastaImpAlquiler As Integer?
    ''' <summary>
    ''' Created with each instance, and GrupoCama too, so reading through them on a fresh rack gives
    ''' empty values instead of throwing.
    ''' </summary>
    Public Property CategoriaCama As New Brivitia.Entidades.CategoriaCama
    Public Property GrupoCama As New Brivitia.Entidades.GrupoCama
    Public Property NombreCategoriaCama As String

    ''' <summary>The rent of the rack's category, which the rack screen shows.</summary>
    Public ReadOnly Property ImporteAlquilerCategoria As Decimal
        Get
            ' Throws if CategoriaCama has been set to Nothing. Otherwise it reads whatever the
            ' category object holds, which is the default on an unloaded category.
            Return CategoriaCama.ImporteAlquiler
        End Get
    End Property

    ''' <summary>
    ''' Starts empty on each new instance. Each entry links one client to this rack as holder or
    ''' payer.
    ''' </summary>
    Public Property Clientes As New List(Of CamaCliente)

    Public Enum Columnas
        IdCama
        CodigoCama
        IdNave
        Lado
        Fila
        Columna
        Posicion
        M3
        Estado
        IdCategoriaCama
        Coeficiente
        FechaPosesion
        SeUtilizaEnCargos
        ImporteAlquiler
        PeriodoDesdeImpAlquiler
        PeriodoHastaImpAlquiler
        IdGrupoCama
        IdTipoCama
        NroCama
        Cargos
        EsMamaSanta
        LimiteCredito
        TasaMunicipal
        Sector
    End Enum

    ''' <summary>
    ''' ALTA = 0 and OCUPADO = 1 by position. Estado is a String, so it must be compared against the
    ''' member's name.
    ''' </summary>
    Public Enum Estados
        ALTA
        OCUPADO
    End Enum
End Class
