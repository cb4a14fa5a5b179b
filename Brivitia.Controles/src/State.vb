''' <summary>
''' Screen states as the controls see them. Insert is a new record; Update an existing one. The
''' values match Brivitia.Win.StateForm (Insertar = 0, Actualizar = 1), so a screen's state compares
''' and converts to these.
''' </summary>
Public Class State

    Public Enum StateFormType
        Insert = 0
        Update = 1
    End Enum

End Class
