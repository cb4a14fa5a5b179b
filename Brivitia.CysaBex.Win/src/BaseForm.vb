''' <summary>
''' CysaBex's screens name their base as Brivitia.CysaBex.Win.BaseForm (or Win.BaseForm): it is the framework's BaseForm.
''' </summary>
Public Class BaseForm
    Inherits Brivitia.Win.BaseForm
End Class
