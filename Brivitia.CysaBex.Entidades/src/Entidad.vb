Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

''' <summary>
''' XmlType makes XML serialization write this class as CysaBexEntidad in the CysaBex namespace, not
''' under its class name.
''' </summary>
<Serializable()>
<DataContract()>
<XmlType(TypeName:="CysaBexEntidad", [Namespace]:="CysaBex")>
Public Class Entidad
    Inherits Brivitia.Entidades.Entidad
    Implements INotifyPropertyChanged


    Public Sub New()
    End Sub

    ''' <summary>
    ''' These members go out with every derived data contract.
    ''' </summary>
    <DataMember>
    Public Property Usuario As String

    <DataMember>
    Public Property Password As String

    ''' <summary>
    ''' IdSucursal is an Integer, so it holds 0 when never assigned, not Nothing.
    ''' </summary>
    <DataMember>
    Public Property IdSucursal As Integer

    Public Event PropertyChanged As PropertyChangedEventHandler _
     Implements INotifyPropertyChanged.PropertyChanged

End Class 'Entidad
