' Reads and writes values of a Parametros table keyed by IdParametro, building T-SQL text and
' running it through the inherited Execute and GetDataTable helpers. SetValor inserts or updates a
' single key with a MERGE, and GetValorPD reads one key back, converting it to the requested type
' or returning a default when the key is absent.
Imports System.Text
Imports System.Data
Imports Brivitia.Datos

Namespace BrasaVel.SqlServer
   Public Class Parametros
      Inherits Global.Brivitia.SqlServer.Comunes

#Region "Constructores"

      ''' <summary>
      ''' On the program's connection string SimovilWS.
      ''' </summary>
      Public Sub New()
         MyBase.New(New DataAccess(DataAccess.Cadenas.SimovilWS))
      End Sub

      ''' <summary>
      ''' Lets the caller choose the DataAccess the base class works through, instead of the
      ''' SimovilWS one built above.
      ''' </summary>
      Public Sub New(ByVal da As DataAccess)
         MyBase.New(da)
      End Sub

#End Region
#Region "Métodos públicos"

      Public Sub SetValor(ByVal idParametro As String, ByVal ValorParametro As String)
         Dim sb As New StringBuilder

         With sb
            .AppendFormat("MERGE INTO Parametros AS P").AppendLine()
            ' Quotes are doubled so values stay inside their SQL literals, and Nothing becomes an
            ' empty string. Category and description are written only on insert; the version's
            ' description goes to VERSIONSYNC alone.
            .AppendFormat("     USING (SELECT '{0}' AS IdParametro, '{1}' AS ValorParametro, NULL AS CategoriaParametro, {2} AS DescripcionParametro) AS PT", If(idParametro, "").Replace("'", "''"), If(ValorParametro, "").Replace("'", "''"), If(idParametro = "VERSIONSYNC", "'Versión actual del Sync'", "NULL")).AppendLine()
            .AppendFormat("        ON P.IdParametro = PT.IdParametro").AppendLine()
            ' An existing row gets only its value replaced.
            .AppendFormat(" WHEN MATCHED THEN").AppendLine()
            .AppendFormat("            UPDATE").AppendLine()
            .AppendFormat("               SET P.ValorParametro = PT.ValorParametro").AppendLine()
            .AppendFormat(" WHEN NOT MATCHED THEN").AppendLine()
            .AppendFormat("            INSERT(IdParametro, ValorParametro, CategoriaParametro, DescripcionParametro)").AppendLine()
            .AppendFormat("    VALUES (PT.IdParametro, PT.ValorParametro, PT.CategoriaParametro, PT.DescripcionParametro);").AppendLine()
         End With

         Execute(sb.ToString())
      End Sub

      Public Function GetValorPD(Of T)(ByVal idParametro As String, ByVal porDefecto As T) As T
         Dim sb As New StringBuilder

         With sb
            .AppendFormat("SELECT ValorParametro FROM Parametros WHERE IdParametro = '{0}'", idParametro.ToUpper().Trim().Replace("'", "''"))
         End With

         Dim tbl As DataTable = GetDataTable(sb.ToString())

         ' No matching row returns porDefecto; otherwise only the first row is read.
         If tbl.Rows.Count > 0 Then
            ' The trimmed text goes through Convert.ChangeType, so " 42 " with T as Integer yields
            ' 42. A stored NULL becomes an empty string, which works for String but throws for
            ' Integer. Text that cannot convert throws instead of returning porDefecto.
            Return DirectCast(Convert.ChangeType(tbl.Rows(0)("ValorParametro").ToString().Trim(), GetType(T)), T)

         End If

         Return porDefecto
      End Function

#End Region

   End Class
End Namespace
