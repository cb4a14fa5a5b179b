Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Record of one add-on concept of the settlement (AdicionalesLiquidacionABM opens it): name, amount, months, quotas
''' and what may be changed when it is charged.
''' </summary>
Public Class AdicionalesLiquidacionDetalle
    Inherits BaseDetalle

    Friend WithEvents txtIdAdicionalLiquidacion As New Brivitia.Controles.TextBox
    Friend WithEvents txtNombreAdicionalLiquidacion As New Brivitia.Controles.TextBox
    Friend WithEvents txtMonto As New Brivitia.Controles.TextBox
    Friend WithEvents txtCantidadMeses As New Brivitia.Controles.TextBox
    Friend WithEvents txtCantidadCuotas As New Brivitia.Controles.TextBox
    Friend WithEvents txtCuotaActual As New Brivitia.Controles.TextBox
    Friend WithEvents chkActivo As New Brivitia.Controles.CheckBox
    Friend WithEvents chkImprimeVoucher As New Brivitia.Controles.CheckBox
    Friend WithEvents chkModificaCantidad As New Brivitia.Controles.CheckBox
    Friend WithEvents chkModificaImporte As New Brivitia.Controles.CheckBox

    ''' <summary>
    ''' Stacks the controls top to bottom at x 130 with fila as the running row, and only stores the
    ''' entity; the values are bound in OnLoad.
    ''' </summary>
    Public Sub New(ByVal entidad As AdicionalLiquidacion)
        Me.Text = "Adicional de Liquidación"
        Me.ClientSize = New Size(420, 330)
        Dim fila As Integer = 12
        Campo(txtIdAdicionalLiquidacion, "Código", "IdAdicionalLiquidacion", fila, True, True)
        Campo(txtNombreAdicionalLiquidacion, "Nombre", "NombreAdicionalLiquidacion", fila, False, True)
        Campo(txtMonto, "Monto", "Monto", fila, True, True)
        ' Campo has already made Monto numeric and required; this also lets it take decimals.
        txtMonto.IsDecimal = True
        Campo(txtCantidadMeses, "Cantidad Meses", "CantidadMeses", fila, True, False)
        Campo(txtCantidadCuotas, "Cantidad Cuotas", "CantidadCuotas", fila, True, False)
        Campo(txtCuotaActual, "Cuota Actual", "CuotaActual", fila, True, False)
        ' Marks the code box as the key field of the record; the code is numeric and required,
        ' while the months, quotas and current quota fields are optional.
        txtIdAdicionalLiquidacion.IsPK = True
        ' The six text fields move fila from 12 to 12 + 6 × 26 = 168, so the check boxes sit at
        ' rows 168, 192, 216 and 240, 24 pixels apart.
        For Each chk As Brivitia.Controles.CheckBox In {chkActivo, chkImprimeVoucher, chkModificaCantidad, chkModificaImporte}
            chk.BindearPropiedadControl = "Checked"
            chk.Location = New Point(130, fila)
            chk.AutoSize = True
            Me.Controls.Add(chk)
            fila += 24
        Next
        ' Each check box binds its Checked state to the entity property of the same name.
        chkActivo.Text = "Activo" : chkActivo.BindearPropiedadEntidad = "Activo" : chkActivo.Name = "chkActivo"
        chkImprimeVoucher.Text = "Imprime Voucher" : chkImprimeVoucher.BindearPropiedadEntidad = "ImprimeVoucher" : chkImprimeVoucher.Name = "chkImprimeVoucher"
        chkModificaCantidad.Text = "Modifica Cantidad" : chkModificaCantidad.BindearPropiedadEntidad = "ModificaCantidad" : chkModificaCantidad.Name = "chkModificaCantidad"
        chkModificaImporte.Text = "Modifica Importe" : chkModificaImporte.BindearPropiedadEntidad = "ModificaImporte" : chkModificaImporte.Name = "chkModificaImporte"
        ' Kept until OnLoad, where it is bound after the form's own load has run.
        _entidad = entidad
    End Sub

    ''' <summary>
    ''' fila is ByRef, so each call leaves it 26 pixels lower for the next field.
    ''' </summary>
    Private Sub Campo(ByVal txt As Brivitia.Controles.TextBox, ByVal titulo As String, ByVal propiedad As String, ByRef fila As Integer, ByVal numero As Boolean, ByVal requerido As Boolean)
        ' The label is 3 pixels lower so that its text lines up with the box.
        Dim lbl As New Label With {.Text = titulo, .Location = New Point(12, fila + 3), .AutoSize = True}
        ' For example, the property Monto gives the name txtMonto.
        txt.Name = "txt" & propiedad
        txt.BindearPropiedadControl = "Text"
        txt.BindearPropiedadEntidad = propiedad
        txt.IsNumber = numero
        txt.IsRequired = requerido
        txt.Location = New Point(130, fila)
        ' Numeric boxes are 90 wide and text boxes 270, so 130 + 270 = 400 fits the 420-wide
        ' client area.
        txt.Size = New Size(If(numero, 90, 270), 20)
        Me.Controls.Add(lbl)
        Me.Controls.Add(txt)
        fila += 26
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Runs after the base load, filling the controls from the entity through the property
        ' names set in the constructor.
        BindearControles(_entidad)
    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.AdicionalesLiquidacion
    End Function
End Class
