''' <summary>
''' BrasaVel's list screens: the framework's grid list (Brivitia.Win.BaseABM2).
''' </summary>
Public Class BaseABM2
    Inherits Brivitia.Win.BaseABM2
End Class
