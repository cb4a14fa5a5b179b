Imports Brivitia.BrasaVel.Entidades

''' <summary>
''' A route: its code (proposed for a new one), name, seller, carrier, price switches and the price
''' lists its sellers use. Saving writes the route, its lists and its mobile copy (Reglas.Rutas).
''' </summary>
Public Class RutasDetalle

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Ruta)
        InitializeComponent()
        _entidad = entidad
    End Sub

    Private ReadOnly Property Ruta As Ruta
        Get
            Return DirectCast(_entidad, Ruta)
        End Get
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        TryCatched(
            Sub()
                With cmbVendedor
                    .DisplayMember = Brivitia.Entidades.Empleado.Columnas.NombreEmpleado.ToString
                    .ValueMember = Brivitia.Entidades.Empleado.Columnas.IdEmpleado.ToString
                    .DataSource = New Brivitia.Reglas.Empleados().GetAll()
                End With
                With cmbTransportista
                    .DisplayMember = Brivitia.Entidades.Transportista.Columnas.NombreTransportista.ToString
                    .ValueMember = Brivitia.Entidades.Transportista.Columnas.IdTransportista.ToString
                    .DataSource = New Brivitia.Reglas.Transportistas().GetAll()
                End With
                clbListasDePrecios.DisplayMember = "NombreListaPrecios"
                For Each lista As Brivitia.Entidades.ListaDePrecios In New Brivitia.Reglas.ListasDePrecios().GetTodos()
                    clbListasDePrecios.Items.Add(lista, Ruta.ExisteListaDePrecios(lista))
                Next
                If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
                    Ruta.IdRuta = New Reglas.Rutas().GetProximoId()
                    Ruta.Habilitada = True
                End If
                BindearControles(_entidad)
                cmbVendedor.SelectedValue = Ruta.Vendedor.IdEmpleado
                cmbTransportista.SelectedValue = Ruta.Transportista.IdTransportista
            End Sub)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Rutas()
    End Function

    Protected Overrides Function ValidarDetalle() As String
        If cmbVendedor.SelectedValue Is Nothing Then Return "Debe elegir el vendedor de la ruta."
        Return ""
    End Function

    ''' <summary>The seller, carrier and lists chosen go into the route before it is saved.</summary>
    Protected Overrides Sub Aceptar()
        If cmbVendedor.SelectedValue IsNot Nothing Then Ruta.Vendedor = New Brivitia.Reglas.Empleados().GetUno(CInt(cmbVendedor.SelectedValue))
        If cmbTransportista.SelectedValue IsNot Nothing Then
            Ruta.Transportista = New Brivitia.Reglas.Transportistas().GetUno(CLng(cmbTransportista.SelectedValue))
        End If
        Ruta.ListasDePrecio = New List(Of RutaListaDePrecios)
        For Each lista As Brivitia.Entidades.ListaDePrecios In clbListasDePrecios.CheckedItems
            Ruta.ListasDePrecio.Add(New RutaListaDePrecios With {.IdRuta = Ruta.IdRuta, .ListaDePrecios = lista})
        Next
        MyBase.Aceptar()
    End Sub

    ''' <summary>After a route saved in insert mode, a fresh code is proposed for the next route; a refused save keeps
    ''' the code typed. The base's own Click handler (Aceptar) runs before this one, so HayError is current.</summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Me.StateForm = Brivitia.Win.StateForm.Insertar AndAlso Not Me.HayError Then txtIdRuta.Text = New Reglas.Rutas().GetProximoId().ToString()
    End Sub

End Class
