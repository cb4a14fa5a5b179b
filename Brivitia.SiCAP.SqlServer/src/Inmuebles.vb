' Builds SQL text for the Inmuebles table and its joins with TiposInmuebles,
' InmueblesPropietarios, Clientes and the additional-charge tables. Writes go to the base class's
' Execute, and reads go to its GetDataTable, which returns a DataTable. Each statement is
' assembled in a StringBuilder by concatenation. String values are wrapped in single quotes with
' any embedded quote doubled, decimals are formatted with the invariant culture, and integers are
' appended as text. The list queries share the SELECT and JOIN prefix written by SelectTexto, and
' each caller appends its own WHERE or ORDER BY after it.
Imports Brivitia.Datos
Imports System.Text
Imports System.Globalization

''' <summary>
''' The class declares no fields of its own; the DataAccess given to the constructor is handed to
''' the base class, and every method builds a fresh StringBuilder.
''' </summary>
Public Class Inmuebles
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one row using the caller's idInmueble, since no key is generated here;
    ''' Inmuebles_GetIdMaximo returns the current highest id, from which a caller can derive the
    ''' next one.
    ''' </summary>
    Public Sub Inmuebles_I(ByVal idInmueble As Integer, _
                            ByVal direccion As String, _
                            ByVal superficie As Decimal, _
                             ByVal coef As Decimal, _
                             ByVal idTipoInmueble As String, _
                             ByVal idSector As String, _
                             ByVal pagaExpensas As Boolean, _
                             ByVal numeroCatastro As String)


        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO Inmuebles")
            .AppendLine("   (idInmueble")
            .AppendLine("   ,direccion")
            .AppendLine("   ,superficie")
            .AppendLine("   ,CoefParticipacion")
            .AppendLine("   ,idTipoInmueble")
            .AppendLine("   ,idSector")
            .AppendLine("   ,PagaExpensas")
            .AppendLine("   ,NumeroCatastro")
            .AppendLine(" ) VALUES ( ")
            .AppendLine("   " & idInmueble.ToString)
            ' Doubling each single quote keeps a value such as "O'Higgins 120" inside the string
            ' literal as O''Higgins 120 instead of ending it early.
            .AppendLine("   ,'" & Replace(direccion, "'", "''") & "'")
            ' InvariantCulture makes 12.5 print as 12.5 rather than 12,5, which SQL Server would
            ' read as two separate values, breaking the column count of the INSERT.
            .AppendLine("   ," & superficie.ToString(CultureInfo.InvariantCulture))
            .AppendLine("   ," & coef.ToString(CultureInfo.InvariantCulture))
            .AppendLine("   ,'" & Replace(idTipoInmueble, "'", "''") & "'")
            .AppendLine("   ,'" & Replace(idSector, "'", "''") & "'")
            ' Boolean.ToString yields 'True' or 'False'; SQL Server converts these strings to 1 or
            ' 0 for a bit column, which matches the PagaExpensas = 1 filters used by the read
            ' methods.
            .AppendLine(" ,'" & pagaExpensas.ToString & "'")
            .AppendLine("   ,'" & Replace(numeroCatastro, "'", "''") & "'")
            .AppendLine(")")
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Overwrites every editable column of the row with that id; an id with no row matches zero
    ''' rows, which SQL does not treat as an error.
    ''' </summary>
    Public Sub Inmuebles_U(ByVal idInmueble As Integer, _
                            ByVal direccion As String, _
                            ByVal superficie As Decimal, _
                            ByVal coef As Decimal, _
                            ByVal idTipoInmueble As String, _
                            ByVal idSector As String, _
                            ByVal pagaExpensas As Boolean, _
                            ByVal numeroCatastro As String)

        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Inmuebles SET ")
            .AppendLine("   Direccion = '" & Replace(direccion, "'", "''") & "'")
            .AppendLine("   ,Superficie = " & superficie.ToString(CultureInfo.InvariantCulture))
            .AppendLine("   ,CoefParticipacion = " & coef.ToString(CultureInfo.InvariantCulture))
            .AppendLine("   ,IdTipoInmueble = '" & Replace(idTipoInmueble, "'", "''") & "'")
            .AppendLine("   ,IdSector = '" & Replace(idSector, "'", "''") & "'")
            .AppendLine("   ,PagaExpensas = '" & pagaExpensas.ToString & "'")
            .AppendLine("   ,NumeroCatastro = '" & Replace(numeroCatastro, "'", "''") & "'")
            .AppendLine(" WHERE idInmueble = " & idInmueble.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Removes the row for that id; rows in other tables that reference it are not touched here.
    ''' </summary>
    Public Sub Inmuebles_D(ByVal idInmueble As Integer)
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("DELETE FROM Inmuebles")
            .AppendLine(" WHERE IdInmueble = " & idInmueble.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Clears the builder first, so it must be called before anything else is appended; any earlier
    ''' text is discarded. The INNER JOIN to TiposInmuebles means a property whose IdTipoInmueble
    ''' has no matching type never appears in the list queries built on this prefix.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        stb.Length = 0
        With stb
            .AppendLine("SELECT I.IdInmueble")
            .AppendLine("      ,I.Direccion")
            .AppendLine("      ,I.Superficie")
            .AppendLine("      ,I.CoefParticipacion")
            .AppendLine("      ,I.IdTipoInmueble")
            .AppendLine("      ,TI.NombreTipoInmueble")
            .AppendLine("      ,I.IdSector")
            .AppendLine("      ,I.PagaExpensas")
            .AppendLine("      ,I.NumeroCatastro")
            .AppendLine(" FROM Inmuebles I")
            .AppendLine(" INNER JOIN TiposInmuebles TI ON TI.IdTipoInmueble = I.IdTipoInmueble ")
        End With
    End Sub

    Public Function Inmuebles_GA() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' Append without a line break is enough here, because SelectTexto ends its last line
            ' with AppendLine.
            .Append("  ORDER BY I.IdInmueble")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    Public Function InmueblesPaganExp() As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("  WHERE PagaExpensas = 1")
            .Append("  ORDER BY I.IdInmueble ")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the rows for one id, or an empty table when no property has it.
    ''' </summary>
    Public Function Inmuebles_G1(ByVal idInmueble As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE IdInmueble = " & idInmueble.ToString)
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    Public Function Inmuebles_GetPorPropietario(ByVal idCliente As Int64) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            ' This second join lands after SelectTexto's type join and before the WHERE, so only
            ' properties linked to the given client in InmueblesPropietarios are returned.
            .AppendLine(" INNER JOIN InmueblesPropietarios IP ON IP.IdInmueble = I.IdInmueble ")
            .AppendLine(" WHERE IP.idCliente = " & idCliente.ToString)
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Searches one column as a substring. NombreTipoInmueble is read from the joined type table
    ''' and any other name from Inmuebles, so "Direccion" becomes I.[Direccion]. Doubling ] keeps
    ''' the name inside its brackets. The value sits between % signs, so an empty valor matches
    ''' every non-null value, and any % or _ typed by the user act as wildcards.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim prefijo As String = "I."
        If columna = "NombreTipoInmueble" Then
            prefijo = "TI."
        End If
        columna = prefijo & "[" & Replace(columna, "]", "]]") & "]"
        Dim stb As New StringBuilder("")
        With stb
            SelectTexto(stb)
            .AppendLine("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns one row with the column maximo. On an empty table MAX gives NULL, so the cell holds
    ''' DBNull and must be checked before adding one.
    ''' </summary>
    Public Function Inmuebles_GetIdMaximo() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT MAX(IdInmueble) AS maximo ")
            .AppendLine(" FROM Inmuebles")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    Public Function GetInmueblesPropietarios(ByVal IdInmueble As Integer, ByVal idcliente As Int64  _
                         , ByVal PagaExpensas As String, ByVal EsTitular As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT I.IdInmueble, I.Direccion")
            .AppendLine("      ,IP.idCliente, P.NombreCliente, P.Telefono, P.Celular, P.CorreoElectronico")
            .AppendLine("      ,I.PagaExpensas, IP.Expensas, P.TipoDocCliente, P.NroDocCliente")
            .AppendLine(" FROM Inmuebles I")
            .AppendLine(" LEFT JOIN InmueblesPropietarios IP ON I.IdInmueble = IP.IdInmueble")
            .AppendLine(" LEFT JOIN Clientes P ON IP.idCliente = P.idCliente ")
            ' The always-true 1 = 1 lets each optional condition below start with AND, whichever
            ' of them are added.
            .AppendLine("  WHERE 1 = 1 ")
            If IdInmueble > 0 Then
                .AppendLine("  AND I.IdInmueble = " & IdInmueble.ToString)
            End If
            If idcliente > 0 Then
                .AppendLine("  AND IP.idCliente = " & idcliente.ToString)
            End If
            If PagaExpensas <> "TODOS" Then
                .AppendLine("  AND I.PagaExpensas = '" & IIf(PagaExpensas = "SI", "True", "False").ToString & "'")
            End If
            If EsTitular <> "TODOS" Then
                .AppendLine("  AND IP.Expensas = '" & IIf(EsTitular = "SI", "True", "False").ToString & "'")
            End If
            ' Sorting Expensas descending puts the owner flagged 1 first within each property; a
            ' null from an ownerless property sorts last.
            .AppendLine(" ORDER BY I.IdInmueble ASC, IP.Expensas DESC")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Although the owner joins are LEFT, the IP.Expensas = 1 condition in the WHERE discards rows
    ''' with no owner. The result is therefore the paying properties that have an owner flagged in
    ''' Expensas and an InmueblesAdicionales row for the given id, together with that charge's name
    ''' and Monto.
    ''' </summary>
    Public Function GetInmueblesAdicional(ByVal Adicional As Integer) As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT I.IdInmueble, I.Direccion, P.Nombrecliente, IA.IdAdicional, A.NombreAdicional, IA.Monto")
            .AppendLine("FROM Inmuebles I")
            .AppendLine("LEFT JOIN InmueblesPropietarios IP ON I.IdInmueble = IP.IdInmueble")
            .AppendLine("LEFT JOIN Clientes P ON IP.idCliente= P.idCliente ")
            .AppendLine("INNER JOIN InmueblesAdicionales IA ON IA.IdInmueble = I.IdInmueble")
            .AppendLine("INNER JOIN AdicionalesLiquidacion A ON A.IdAdicional = IA.IdAdicional")
            .AppendLine("WHERE I.PagaExpensas = 1")
            .AppendLine("AND IA.IdAdicional = " & Adicional)
            .AppendLine(" AND IP.Expensas = 1 ")
            .AppendLine(" ORDER BY I.IdInmueble ASC")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' The LEFT JOIN combined with the IS NULL test keeps only paying properties that have no owner
    ''' row, so the second IdInmueble column is null in every returned row.
    ''' </summary>
    Public Function GetInmuebSinProp() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" SELECT I.IdInmueble, IP.IdInmueble FROM Inmuebles I ")
            .AppendLine(" LEFT JOIN InmueblesPropietarios IP on I.IdInmueble = IP.IdInmueble ")
            .AppendLine(" WHERE IP.IdInmueble is null and I.PagaExpensas = 1")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function


    Public Function GetInmuebPaganExpensas() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" SELECT IdInmueble FROM Inmuebles ")
            .AppendLine(" WHERE PagaExpensas = 1")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Covers the same set of properties as GetInmuebPaganExpensas, adding each one's Superficie.
    ''' </summary>
    Public Function GetSupInmuebles() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" SELECT IdInmueble, Superficie FROM Inmuebles ")
            .AppendLine(" WHERE PagaExpensas = 1")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Selects the rows with PagaExpensas = 0; a row whose flag is NULL matches neither this query
    ''' nor the = 1 queries.
    ''' </summary>
    Public Function GetInmuebNoPaganExp() As DataTable
        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine(" SELECT IdInmueble FROM Inmuebles ")
            .AppendLine(" WHERE PagaExpensas = 0")
        End With
        Return MyBase.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Changes only the coefficient and leaves the other columns as they are; the invariant
    ''' formatting keeps 0.0125 as 0.0125.
    ''' </summary>
    Public Sub CoefParticipacion_U(ByVal idInmueble As Integer, ByVal coef As Decimal)

        Dim stb As New StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("UPDATE Inmuebles SET ")
            .AppendLine("CoefParticipacion = " & coef.ToString(CultureInfo.InvariantCulture))
            .AppendLine(" WHERE idInmueble = " & idInmueble.ToString)
        End With
        MyBase.Execute(stb.ToString)
    End Sub

End Class
