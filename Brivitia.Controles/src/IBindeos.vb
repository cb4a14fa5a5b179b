''' <summary>
''' Pairs the name of an entity property with the name of a control property, and TextBox stores
''' both as plain strings.
''' </summary>
Public Interface IBindeos

    Property BindearPropiedadEntidad() As String

    Property BindearPropiedadControl() As String

End Interface
