' Shared helpers for business rules, grouped in a class bound to the "Publicos" entity name and a
' data-access object. Two shared converters turn a list of cheques into an untyped ArrayList of
' fresh copies, marking each as own or third-party. GetAnchoCampo reads a column's declared width
' from the database schema. GetCodigoBarrasParaSIAP derives a single check digit from a 53-digit
' number. Two shared properties read configuration values through a new Parametros object on each
' access, so nothing is cached here.
Imports System
Imports System.Data
Imports System.Text
Imports System.Collections.Generic

Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Ayudantes

Public Class Publicos
   Inherits Base

   Sub New()
      NombreEntidad = "Publicos"
      da = New DataAccess
   End Sub

   ''' <summary>
   ''' Me.New() runs first, so a DataAccess is created and then replaced by the one passed in; the
   ''' entity name is still set.
   ''' </summary>
   Sub New(ByVal accesoDatos As DataAccess)
      Me.New()
      Me.da = accesoDatos      ' aqui la hereda de la otra Clase
   End Sub

   ''' <summary>
   ''' Copies field by field into new Cheque objects in input order, forcing Cliente to Nothing and
   ''' EsPropio to False; an empty list yields an empty ArrayList.
   ''' </summary>
   Public Shared Function ConvierteChequesTercerosEnArray(ChequesTerceros As List(Of Cheque)) As ArrayList
      Dim Cheques As New ArrayList
      Dim Cheque As Cheque

      For Each _cheque In ChequesTerceros
         Cheque = New Cheque
         With Cheque
            .IdSucursal = _cheque.IdSucursal
            .Banco = _cheque.Banco
            .IdBancoSucursal = _cheque.IdBancoSucursal
            .Localidad = _cheque.Localidad
            .NumeroCheque = _cheque.NumeroCheque
            .FechaEmision = _cheque.FechaEmision
            .FechaCobro = _cheque.FechaCobro
            .Titular = _cheque.Titular
            .Importe = _cheque.Importe
            .Cliente = Nothing
            .Proveedor = _cheque.Proveedor
            .CuentaBancaria = _cheque.CuentaBancaria
            .EsPropio = False
            .IdCajaIngreso = _cheque.IdCajaIngreso
            .NroPlanillaIngreso = _cheque.NroPlanillaIngreso
            .NroMovimientoIngreso = _cheque.NroMovimientoIngreso
            .IdCajaEgreso = _cheque.IdCajaEgreso
            .NroPlanillaEgreso = _cheque.NroPlanillaEgreso
            .NroMovimientoEgreso = _cheque.NroMovimientoEgreso
            .Usuario = _cheque.Usuario
            .IdEstadoCheque = _cheque.IdEstadoCheque
            .IdEstadoChequeAnt = _cheque.IdEstadoChequeAnt
            Cheques.Add(Cheque)
         End With
      Next

      Return Cheques
   End Function

   ''' <summary>
   ''' Same copy as the third-party version except EsPropio is forced to True; callers depend on
   ''' that flag to tell the two kinds apart.
   ''' </summary>
   Public Shared Function ConvierteChequesPropiosEnArray(ChequesPropios As List(Of Cheque)) As ArrayList
      Dim Cheques As New ArrayList
      Dim Cheque As Cheque

      For Each _cheque In ChequesPropios
         Cheque = New Cheque
         With Cheque
            .IdSucursal = _cheque.IdSucursal
            .Banco = _cheque.Banco
            .IdBancoSucursal = _cheque.IdBancoSucursal
            .Localidad = _cheque.Localidad
            .NumeroCheque = _cheque.NumeroCheque
            .FechaEmision = _cheque.FechaEmision
            .FechaCobro = _cheque.FechaCobro
            .Titular = _cheque.Titular
            .Importe = _cheque.Importe
            .Cliente = Nothing
            .Proveedor = _cheque.Proveedor
            .CuentaBancaria = _cheque.CuentaBancaria
            .EsPropio = True
            .IdCajaIngreso = _cheque.IdCajaIngreso
            .IdCajaEgreso = _cheque.IdCajaEgreso
            .NroPlanillaEgreso = _cheque.NroPlanillaEgreso
            .NroPlanillaIngreso = _cheque.NroPlanillaIngreso
            .NroMovimientoEgreso = _cheque.NroMovimientoEgreso
            .NroMovimientoIngreso = _cheque.NroMovimientoIngreso
            .Usuario = _cheque.Usuario
            .IdEstadoCheque = _cheque.IdEstadoCheque
            .IdEstadoChequeAnt = _cheque.IdEstadoChequeAnt
            Cheques.Add(Cheque)
         End With
      Next

      Return Cheques
   End Function

   ''' <summary>
   ''' Returns precision for numeric types, maximum length for character types, 1 for bit and 19 for
   ''' datetime; for example a varchar(50) column gives 50 and an int gives 10.
   ''' </summary>
   Public Function GetAnchoCampo(ByVal Tabla As String, ByVal Campo As String) As Integer
      Dim Qry As New StringBuilder("")

      Qry.Length = 0
      With Qry
         .Append("SELECT DATA_TYPE, CHARACTER_MAXIMUM_LENGTH, NUMERIC_PRECISION ")
         .Append(" FROM INFORMATION_SCHEMA.COLUMNS")
         ' Null names become empty strings and single quotes are doubled so a name like O'Key
         ' stays inside the SQL literal.
         .Append(" WHERE TABLE_NAME = '" & If(Tabla, "").Replace("'", "''") & "'")
         .Append("   AND COLUMN_NAME = '" & If(Campo, "").Replace("'", "''") & "'")
      End With
      Dim dt As DataTable = DataServer.GetDataTable(Qry.ToString)
      ' Only the first matching row is read, so a table name present in several schemas resolves
      ' to whichever row comes first.
      If dt.Rows.Count > 0 Then
         Select Case dt.Rows(0).Item("DATA_TYPE").ToString.ToLower
            Case "int", "bigint", "smallint", "decimal"
               GetAnchoCampo = Integer.Parse(dt.Rows(0).Item("NUMERIC_PRECISION").ToString)
            Case "varchar", "nvarchar", "char"
               ' SQL Server reports -1 here for varchar(max) and nvarchar(max), and that -1 is
               ' returned unchanged.
               GetAnchoCampo = Integer.Parse(dt.Rows(0).Item("CHARACTER_MAXIMUM_LENGTH").ToString)
            Case "bit"
               GetAnchoCampo = 1
            Case "datetime"
               GetAnchoCampo = 19
            Case Else
               ' Any other type, such as text or float, stops the caller with this message rather
               ' than returning a guessed width.
               Throw New Exception("ATENCION: el campo '" & Campo & "' de la Tabla '" & Tabla & "' tiene el tipo de dato '" & dt.Rows(0).Item("DATA_TYPE").ToString & "' y NO podrá continuar." & vbCrLf & vbCrLf &
                                    "Por favor contáctese con Sistemas.")
         End Select
      Else
         Throw New Exception("ATENCION: NO existe el campo '" & Campo & "' de la Tabla '" & Tabla & "' y NO podrá continuar." & vbCrLf & vbCrLf &
                             "Por favor contáctese con Sistemas.")
      End If

   End Function


   Public Shared ReadOnly Property AreaComunPorDefecto As String
      Get
         Dim Valor As String = String.Empty
         ' Passes String.Empty as the second argument, so the result is a String that may be
         ' empty.
         Valor = (New Brivitia.Reglas.Parametros).GetValorPD("AREACOMUNACCESOS", String.Empty)
         Return Valor
      End Get
   End Property


   ''' <summary>
   ''' Throws before the loop when the length is not 53, which keeps every index within Cadena's 53
   ''' weights; a null argument fails on .Length, and a non-digit character makes Decimal.Parse
   ''' throw.
   ''' </summary>
   Public Function GetCodigoBarrasParaSIAP(ByVal numero As String) As Long
      If numero.Length <> 53 Then
         Throw New Exception("El parametro numero no tiene 53 caracteres.")
      End If
      Dim codBarrasNuevo As Long = 0
      Dim Cadena As String = "13579357935793579357935793579357935793579357935793579"
      Dim Total As Decimal = 0
      ' The loop starts at index 0, so every character enters the sum. Each digit is
      ' weighted by the Cadena digit at the same index.
      For i As Integer = 0 To numero.Length - 1
         Total += Decimal.Parse(numero(i)) * Decimal.Parse(Cadena(i))
      Next
      ' Halves the weighted sum and drops the fraction, for example 247 becomes 123.
      Total = Decimal.Truncate(Total / 2)

      ' Only the remainder of the division by 10 is kept as the result, so 123 yields 3; the
      ' result is always a single digit from 0 to 9.
      System.Math.DivRem( _
                       Int64.Parse(Total.ToString), _
                       10, _
                       codBarrasNuevo _
                       )
      Return codBarrasNuevo
   End Function


   Public Shared ReadOnly Property AlertaPropietariosSaldoCtaCte As Decimal
      Get
         ' The stored value is parsed with the current culture, so a value written with a
         ' different decimal separator can parse differently or throw.
         Return Decimal.Parse((New Brivitia.Reglas.Parametros).GetValorPD(Brivitia.SiCAP.Entidades.Parametro.Parametros.ALERTAPROPIETARIOSSALDOCTACTE.ToString, "125000"))
      End Get
   End Property
End Class
