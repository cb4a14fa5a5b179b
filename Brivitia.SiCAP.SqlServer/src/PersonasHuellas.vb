' Stores, reads and deletes fingerprint rows in PersonasHuellas, keyed by a person's document
' type, document number and a position. String arguments are embedded with each single quote
' doubled and numbers are concatenated directly. The text then goes to the inherited Execute or
' GetDataTable. GrabarHuella writes one row per call. The Recuperar methods read rows for one
' person, one position or all active persons, and the ELiminar methods remove one position or all
' of a person's rows.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades

Public Class PersonasHuellas
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubling quotes keeps a value such as a'b inside one literal as 'a''b'; Posicion is
    ''' concatenated through implicit conversion.
    ''' </summary>
    Public Sub GrabarHuella(ByVal huella As String, ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64, ByVal Posicion As Int32)
        Dim strSQL As New StringBuilder("")
        With strSQL
            .AppendLine("Insert INTO PersonasHuellas  (TipoDocPersona ,NroDocPersona, Posicion, Huella) ")
            .AppendLine(" VALUES(  '" & Replace(tipoDocPersona, "'", "''") & "'")
            .AppendLine(" , " & nroDocPersona.ToString)
            .AppendLine(" ," & Posicion)
            .AppendLine(" , '" & Replace(huella, "'", "''") & "')")
        End With

        MyBase.Execute(strSQL.ToString)

    End Sub

    ''' <summary>
    ''' Rows come back ordered by Posicion, so a person's fingerprints are returned in position
    ''' order.
    ''' </summary>
    Public Function RecuperarHuellas(ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT TipoDocPersona")
            .AppendLine("      ,NroDocPersona")
            .AppendLine("      ,Posicion")
            .AppendLine("      ,Huella")
            .AppendLine(" FROM PersonasHuellas ")
            .AppendLine(" WHERE TipoDocPersona = '" & Replace(tipoDocPersona, "'", "''") & "'")
            .AppendLine(" AND NroDocPersona = " & nroDocPersona)
            .AppendLine(" ORDER BY Posicion")
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Joins on both document columns and keeps only persons whose Activo column equals 'True';
    ''' sorting by document number places rows sharing a number next to each other.
    ''' </summary>
    Public Function RecuperarHuellasTodas() As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT PH.TipoDocPersona")
            .AppendLine("      ,PH.NroDocPersona")
            .AppendLine("      ,PH.Posicion")
            .AppendLine("      ,PH.Huella")
            .AppendLine("  FROM PersonasHuellas PH")
            .AppendLine(" INNER JOIN Personas P ON PH.TipoDocPersona = P.TipoDocPersona AND PH.NroDocPersona = P.NroDocPersona")
            .AppendLine(" WHERE P.Activo = 'True' ")
            .AppendLine(" ORDER BY PH.NroDocPersona")
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function


    ''' <summary>
    ''' Reads the Imagen column for a single position; a missing position yields an empty table.
    ''' </summary>
    Public Function RecuperarHuella(ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64, ByVal Posicion As Int32) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT Imagen")
            .AppendLine(" FROM PersonasHuellas ")
            .AppendLine(" WHERE TipoDocPersona = '" & Replace(tipoDocPersona, "'", "''") & "'")
            .AppendLine(" AND NroDocPersona = " & nroDocPersona)
            .AppendLine(" AND Posicion = " & Posicion)
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function

    ''' <summary>
    ''' Runs the DELETE through GetDataTable and returns whatever table that call yields.
    ''' </summary>
    Public Function ELiminarHuella(ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64, ByVal Posicion As Int32) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("DELETE PersonasHuellas")
            .AppendLine(" WHERE TipoDocPersona = '" & Replace(tipoDocPersona, "'", "''") & "'")
            .AppendLine(" AND NroDocPersona = " & nroDocPersona)
            .AppendLine(" AND Posicion = " & Posicion)
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function


    ''' <summary>
    ''' Without a Posicion condition, this removes every position stored for the person.
    ''' </summary>
    Public Function ELiminarHuellas(ByVal tipoDocPersona As String, ByVal nroDocPersona As Int64) As DataTable
        Dim strSQL As New StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .AppendLine("DELETE PersonasHuellas")
            .AppendLine(" WHERE TipoDocPersona = '" & Replace(tipoDocPersona, "'", "''") & "'")
            .AppendLine(" AND NroDocPersona = " & nroDocPersona)
        End With

        Return (MyBase.GetDataTable(strSQL.ToString))

    End Function


End Class
