Imports System.Runtime.CompilerServices
Imports System.Text

Namespace Extensiones

    Public Module StringBuilderExtensions

        ''' <summary>
        ''' AppendFormat seguido de AppendLine.
        ''' </summary>
        <Extension()>
        Public Function AppendFormatLine(ByVal sb As StringBuilder, ByVal format As String, ByVal ParamArray args() As Object) As StringBuilder
            Return sb.AppendFormat(format, args).AppendLine()
        End Function

    End Module

    Public Module ObjectExtensions

        ''' <summary>
        ''' El número que contiene el valor, o porDefecto si es Nothing, DBNull o no es un número del tipo pedido.
        ''' </summary>
        <Extension()>
        Public Function ValorNumericoPorDefecto(Of T)(ByVal valor As Object, ByVal porDefecto As T) As T
            If valor Is Nothing OrElse valor Is DBNull.Value Then Return porDefecto
            If TypeOf valor Is T Then Return DirectCast(valor, T)
            Return StringExtensions.ValorNumericoPorDefecto(valor.ToString(), porDefecto)
        End Function

        <Extension()>
        Public Function ToInteger(ByVal valor As Object) As Integer
            If valor Is Nothing OrElse valor Is DBNull.Value Then Return 0
            Return Convert.ToInt32(valor)
        End Function

    End Module

    Public Module NullableExtensions

        ''' <summary>
        ''' El valor, o porDefecto (el valor por defecto del tipo si no se da) cuando no tiene valor.
        ''' </summary>
        <Extension()>
        Public Function IfNull(Of T As Structure)(ByVal valor As T?, Optional ByVal porDefecto As T = Nothing) As T
            If valor.HasValue Then Return valor.Value
            Return porDefecto
        End Function

    End Module

    Public Module DataRowExtensions

        <Extension()>
        Public Function ValorNumericoPorDefecto(Of T)(ByVal dr As DataRow, ByVal columna As String, ByVal porDefecto As T) As T
            Return ObjectExtensions.ValorNumericoPorDefecto(dr(columna), porDefecto)
        End Function

        ''' <summary>
        ''' Las filas de la tabla que cumplen la condición.
        ''' </summary>
        <Extension()>
        Public Function Where(ByVal dt As DataTable, ByVal predicate As Func(Of DataRow, Boolean)) As IEnumerable(Of DataRow)
            Return dt.Rows.Cast(Of DataRow)().Where(predicate)
        End Function

        <Extension()>
        Public Function Count(ByVal dt As DataTable) As Integer
            Return dt.Rows.Count
        End Function

    End Module

    Public Module EnumerableExtensions

        ''' <summary>
        ''' Cantidad de elementos, cero si la lista es Nothing.
        ''' </summary>
        <Extension()>
        Public Function CountSecure(Of T)(ByVal lista As IEnumerable(Of T)) As Integer
            If lista Is Nothing Then Return 0
            Return lista.Count()
        End Function

    End Module

End Namespace
