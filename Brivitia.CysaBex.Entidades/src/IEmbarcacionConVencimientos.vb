' Contract for types that expose an IdEmbarcacion with its EmbarcacionVencimiento entries held in
' a ListConBorrados.
Imports Brivitia.Entidades

Public Interface IEmbarcacionConVencimientos

    Property IdEmbarcacion() As Long
    Property Vencimientos() As ListConBorrados(Of EmbarcacionVencimiento)

End Interface
