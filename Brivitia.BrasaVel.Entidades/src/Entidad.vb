' Extends the library Entidad with Usuario, Password and an IdSucursal integer, each a data member
' whose setter stores the value and then raises PropertyChanged with the property's name. Every
' assignment raises the event, even when the value is unchanged. Buscar, Calle and Cliente inherit
' from Entidad and pick up these members.
Imports Brivitia.Entidades
Imports System.ComponentModel
Imports System.Runtime.Serialization

<Serializable()> _
<DataContract()> _
Public Class Entidad
    Inherits Brivitia.Entidades.Entidad
    Implements INotifyPropertyChanged

#Region "Atributos"
    Private _usuario As String
    Private _password As String
#End Region

#Region "Propiedades"

    <DataMember()> _
    Public Overrides Property Usuario() As String
        Get
            Return _usuario
        End Get
        Set(ByVal value As String)
            _usuario = value
            ' The string must equal the property name so that binding code listening for it
            ' updates; RaiseEvent does nothing when no handler has subscribed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Usuario"))
        End Set
    End Property

    <DataMember()> _
    Public Property Password() As String
        Get
            Return _password
        End Get
        Set(ByVal value As String)
            _password = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Password"))
        End Set
    End Property

    <DataMember()> _
         Public Property IdSucursal() As Integer
        Get
            Return _idSucursal
        End Get
        Set(ByVal value As Integer)
            _idSucursal = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("IdSucursal"))
        End Set
    End Property

    Private _idSucursal As Integer

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

#End Region

#End Region

End Class
