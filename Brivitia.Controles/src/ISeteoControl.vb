''' <summary>
''' Field settings: TextBox uses IsRequired to set an error after validation on blank text, and only
''' stores Key and IsPK.
''' </summary>
Public Interface ISeteoControl
    Inherits ITieneLabelAsoc

    Property Key() As String

    Property IsPK() As Boolean

    Property IsRequired() As Boolean

End Interface
