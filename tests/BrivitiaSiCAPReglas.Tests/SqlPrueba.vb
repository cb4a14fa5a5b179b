Imports System.Data.Common
Imports Brivitia.Datos

''' <summary>
''' Fixture SQL of the SiCAP tests (compiled into BrivitiaSiCAPReglas.Tests and BrivitiaSiCAPWin.Tests): rows that the
''' jobs read but no job of the test writes, and the database rows a test reads back; values go as @p0, @p1...
''' </summary>
Public Module SqlPrueba

    Public Sub Ejecutar(ByVal sql As String, ParamArray valores() As Object)
        Dim da As New DataAccess()
        da.Command.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim p As DbParameter = da.Command.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = valores(i)
            da.Command.Parameters.Add(p)
        Next
        da.OpenConection()
        Try
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Function Consultar(ByVal sql As String) As DataTable
        Dim da As New DataAccess()
        da.OpenConection()
        Try
            Return da.GetDataTable(sql)
        Finally
            da.CloseConection()
        End Try
    End Function

End Module
