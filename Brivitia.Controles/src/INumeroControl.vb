''' <summary>
''' Numeric flags: IsNumber makes TextBox reject non-digit keys, and IsDecimal also allows one
''' decimal separator and a leading minus sign.
''' </summary>
Public Interface INumeroControl


    Property IsNumber() As Boolean

    Property IsDecimal() As Boolean


End Interface
