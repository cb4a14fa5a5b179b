''' <summary>
''' Contract for a named entity tied to a server and database, with an id and queries returning
''' tables, filtered sets or single values.
''' </summary>
Public Interface IEntidad

    Property NombreEntidad As String
    Property Servidor As String
    Property DataBase As String
    Property Id() As Integer

    Function GetAll() As DataTable
    Function GetFilter(filter As String) As DataSet
    Function GetFilter(filter As String, args As Object()) As Object
    Function GetValue(ByVal que As String, ByVal args() As Object) As Object

End Interface
