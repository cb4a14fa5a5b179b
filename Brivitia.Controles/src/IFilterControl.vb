''' <summary>
''' A control that sets one filter of a FilterManager screen (Brivitia.Win.FilterManager).
''' </summary>
Public Interface IFilterControl
End Interface
