''' <summary>
''' Lookups that a long process repeats (a novelty's state, type or client), kept for the
''' life of the instance. The rules hand one instance down to the checks they call.
''' </summary>
Public Class BusquedasCacheadas

End Class
