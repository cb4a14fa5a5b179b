Namespace Brivitia.Dominios.Win

    ''' <summary>
    ''' Dominios' own name for the framework's form base (the reports and processes inherit it).
    ''' </summary>
    Public Class BaseForm
        Inherits Global.Brivitia.Win.BaseForm

    End Class

End Namespace
