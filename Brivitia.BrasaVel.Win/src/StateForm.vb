''' <summary>
''' State a BrasaVel screen is opened in, with the values of the framework's Brivitia.Win.StateForm
''' (the framework's screens hand theirs on).
''' </summary>
Public Enum StateForm
    Insertar = Brivitia.Win.StateForm.Insertar
    Actualizar = Brivitia.Win.StateForm.Actualizar
    Consultar = Brivitia.Win.StateForm.Consultar
End Enum
