' Endpoint names partners and products, each carrying a Description attribute with its display
' label.
Imports System.ComponentModel

Namespace JSonEntidades.Odoo
Public Enum OdooEndpoints
    <Description("Clientes")> partners
    <Description("Embarcaciones")> products
End Enum
End Namespace
