' Contract for entity classes: entity name, server and database, an integer Id, and lookups
' returning all rows, filtered rows or one value.
Imports System
Imports System.Data

Public Interface IEntidad
   Property NombreEntidad() As String
   Property Servidor() As String
   Property DataBase() As String

   Property Id() As Integer

   Function GetAll() As DataTable

   Overloads Function GetFilter(ByVal filter As String) As DataSet

   Overloads Function GetFilter(ByVal filter As String, ByVal args() As Object) As Object

   Function GetValue(ByVal que As String, ByVal args() As Object) As Object

End Interface
