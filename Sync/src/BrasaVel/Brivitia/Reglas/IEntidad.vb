' Describes an entity by its name, server, database and integer Id, all settable.
Namespace BrasaVel.Brivitia.Reglas
  Public Interface IEntidad
    Property NombreEntidad As String
    Property Servidor As String
    Property DataBase As String
    Property Id As Integer
  End Interface
End Namespace
