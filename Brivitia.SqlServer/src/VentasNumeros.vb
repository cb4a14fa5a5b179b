Imports Brivitia.Datos

''' <summary>
''' The last number used per branch, document type, letter and point of sale (table VentasNumeros).
''' </summary>
Public Class VentasNumeros
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Returns a plain array of name and value pairs; VentasNumeros_U copies it into a List to
    ''' append more.
    ''' </summary>
    Private Shared Function Clave(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short) As Object()
        Return New Object() {"@sucursal", idSucursal, "@tipo", idTipoComprobante, "@letra", letra, "@centro", centroEmisor}
    End Function

    Private Const Condicion As String = " WHERE IdSucursal = @sucursal AND IdTipoComprobante = @tipo AND LetraFiscal = @letra AND CentroEmisor = @centro"

    Public Function VentasNumeros_G1(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short) As DataTable
        Return Consultar(_da, "SELECT Numero, Fecha FROM VentasNumeros" & Condicion, Clave(idSucursal, idTipoComprobante, letra, centroEmisor))
    End Function

    ''' <summary>Sets the last number used; the row is created the first time.</summary>
    Public Sub VentasNumeros_U(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal numero As Long, ByVal fecha As Date)
        ' Copying the pairs into a List lets the same six pairs serve both the UPDATE and the
        ' INSERT.
        Dim pares As New List(Of Object)(Clave(idSucursal, idTipoComprobante, letra, centroEmisor))
        pares.AddRange(New Object() {"@numero", numero, "@fecha", fecha})
        ' Tries the UPDATE first and inserts only when it reports 0. The first number for a key
        ' creates the row and later ones overwrite it, with no comparison against the stored
        ' number.
        If Ejecutar(_da, "UPDATE VentasNumeros SET Numero = @numero, Fecha = @fecha" & Condicion, pares.ToArray) = 0 Then
            Ejecutar(_da, "INSERT INTO VentasNumeros (IdSucursal, IdTipoComprobante, LetraFiscal, CentroEmisor, Numero, Fecha) VALUES (@sucursal, @tipo, @letra, @centro, @numero, @fecha)", pares.ToArray)
        End If
    End Sub

End Class
