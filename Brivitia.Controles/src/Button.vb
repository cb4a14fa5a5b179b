''' <summary>
''' Button of the data-entry screens; the standard button under the Brivitia name.
''' </summary>
Public Class Button
    Inherits System.Windows.Forms.Button
End Class
