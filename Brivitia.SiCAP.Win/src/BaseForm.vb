Namespace Brivitia.SiCAP.Win

    ''' <summary>
    ''' SiCAP's base form under the name its screens use: the framework's one.
    ''' </summary>
    Public Class BaseForm
        Inherits Brivitia.Win.BaseForm
    End Class

End Namespace
