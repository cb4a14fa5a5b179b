' Declares an empty class that has no members of its own.
Namespace Brivitia.SiCAP.Win
Public Class Enrolamiento

End Class
End Namespace
