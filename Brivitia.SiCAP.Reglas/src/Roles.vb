' Persists and searches roles. Insert, update and delete call stored procedures whose names join
' NombreEntidad with a prefix, passing Id, Nombre and Descripcion in that order. Buscar builds a
' LIKE query on a caller-chosen column, which DelimitarColumna wraps in brackets.
Imports System
Imports System.Data
Imports System.Text

Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.SiCAP.Entidades

Public Class Roles
   Inherits Base

   Sub New()
      ' This name forms the stored procedure names, so changing it changes which procedures are
      ' called.
      NombreEntidad = "Roles"
   End Sub

#Region "Metodos y Funciones Basicas"

   Public Overrides Sub Insertar(ByVal entidad As Entidad)
      Dim rl As Rol = DirectCast(entidad, Rol)
      Try
         With rl
            DataService.GetDataAccess(CadenaSegura).ExecuteNonQuery(NombreEntidad & PrefijoInsert, CommandType.StoredProcedure, New Object() {.Id, .Nombre, .Descripcion})
         End With
      Catch ex As Exception
         Throw ex
      End Try
   End Sub

   Public Overrides Sub Borrar(ByVal entidad As Entidad)
      Dim rl As Rol = DirectCast(entidad, Rol)
      Try
         With rl
            DataService.GetDataAccess(CadenaSegura).ExecuteNonQuery(NombreEntidad & PrefijoDelete, CommandType.StoredProcedure, New Object() {.Id})
         End With
      Catch ex As Exception
         Throw ex
      End Try
   End Sub

   Public Overrides Sub Actualizar(ByVal entidad As Entidad)
      Dim rl As Rol = DirectCast(entidad, Rol)
      Try
         With rl
            ' The argument order must match the procedure's parameter order, the same as for
            ' insert.
            DataService.GetDataAccess(CadenaSegura).ExecuteNonQuery(NombreEntidad & PrefijoUpdate, CommandType.StoredProcedure, New Object() {.Id, .Nombre, .Descripcion})
         End With
      Catch ex As Exception
         Throw ex
      End Try
   End Sub

   Public Overrides Function Buscar(ByVal entidad As Buscar) As DataTable
      Dim Qry As New StringBuilder("")

      With Qry
         .Append(" SELECT R.Id ")
         .Append("       ,R.Nombre ")
         .Append("       ,R.Descripcion ")
         .Append("   FROM Roles R ")
         .Append("  WHERE ")
         ' The column comes from the caller, so it is bracketed rather than inserted raw.
         .Append(DelimitarColumna(entidad.Columna))
         .Append(" LIKE '%")
         ' Quotes are doubled, but % and _ in the value still act as LIKE wildcards.
         .Append(entidad.Valor.ToString.Replace("'", "''"))
         .Append("%'")
      End With

      Return DataServer(CadenaSegura).GetDataTable(Qry.ToString)
   End Function

   ''' <summary>
   ''' Brackets each dot-separated part and doubles any inner closing bracket, so "R.Nombre" becomes
   ''' "[R].[Nombre]" and "[Nombre]" stays "[Nombre]"; a null or empty name gives "[]".
   ''' </summary>
   Private Shared Function DelimitarColumna(ByVal columna As String) As String
      Dim partes As String() = If(columna, String.Empty).Split("."c)
      For i As Integer = 0 To partes.Length - 1
         partes(i) = "[" & partes(i).Trim().Trim("["c, "]"c).Replace("]", "]]") & "]"
      Next
      Return String.Join(".", partes)
   End Function

#End Region

End Class
