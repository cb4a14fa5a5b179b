Imports Brivitia.Datos
Imports Brivitia.SqlServer

''' <summary>
''' The letter templates (table Cartas) of vehicles, fines and accounts, listed by Tipo (DOMINIOS,
''' MULTAS, CEMENTERIO, TASA, GENERICA). The lists also give each letter's id, name, days and next
''' letter under the names the letter screens read (Id, Nombre, Dias, DiasParaSiguienteCarta, CartaSiguienteId, IdCartaProx).
''' </summary>
Public Class Cartas
    Inherits Comunes

    ''' <summary>
    ''' Every read in this class starts from this text with alias C. Each row carries all columns of
    ''' Cartas plus six aliases. Dias and DiasParaSiguienteCarta both come from DiasDefault, and
    ''' CartaSiguienteId and IdCartaProx both come from ProximaCarta, so renaming a source column
    ''' means changing each of its aliases.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT C.*, C.IdCarta AS Id, C.NombreCarta AS Nombre, C.DiasDefault AS Dias, C.DiasDefault AS DiasParaSiguienteCarta, C.ProximaCarta AS CartaSiguienteId, C.ProximaCarta AS IdCartaProx FROM Cartas C"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Values are passed as parameters, so quotes in the texts need no escaping. CObj matters for
    ''' ProximaCarta: without it, If(..., Nothing, ProximaCarta) would take the type Integer and
    ''' Nothing would become 0. With Object as the type, a 0 id is passed as Nothing.
    ''' </summary>
    Public Sub Cartas_I(ByVal IdCarta As Integer, ByVal NombreCarta As String, ByVal DiasDefault As Integer, ByVal ProximaCarta As Integer, ByVal Texto As String, ByVal Texto2 As String,
                        ByVal TextoRTF As String, ByVal Texto2RTF As String, ByVal Firma As String, ByVal MiraAnoEnCurso As Boolean, ByVal EsHTML As Boolean, ByVal Tipo As String)
        EjecutarConParametros(_da, "INSERT INTO Cartas (IdCarta, NombreCarta, DiasDefault, ProximaCarta, Texto, Texto2, TextoRTF, Texto2RTF, Firma, MiraAnoEnCurso, EsHTML, Tipo)" &
                              " VALUES (@IdCarta, @NombreCarta, @DiasDefault, @ProximaCarta, @Texto, @Texto2, @TextoRTF, @Texto2RTF, @Firma, @MiraAnoEnCurso, @EsHTML, @Tipo)",
                              "@IdCarta", IdCarta, "@NombreCarta", NombreCarta, "@DiasDefault", DiasDefault, "@ProximaCarta", If(ProximaCarta = 0, Nothing, CObj(ProximaCarta)),
                              "@Texto", Texto, "@Texto2", Texto2, "@TextoRTF", TextoRTF, "@Texto2RTF", Texto2RTF, "@Firma", Firma, "@MiraAnoEnCurso", MiraAnoEnCurso, "@EsHTML", EsHTML, "@Tipo", Tipo)
    End Sub

    Public Sub Cartas_U(ByVal IdCarta As Integer, ByVal NombreCarta As String, ByVal DiasDefault As Integer, ByVal ProximaCarta As Integer, ByVal Texto As String, ByVal Texto2 As String,
                        ByVal TextoRTF As String, ByVal Texto2RTF As String, ByVal Firma As String, ByVal MiraAnoEnCurso As Boolean, ByVal EsHTML As Boolean, ByVal Tipo As String)
        ' Uses the same parameter handling as Cartas_I. IdCarta selects the row and is not itself
        ' changed.
        EjecutarConParametros(_da, "UPDATE Cartas SET NombreCarta = @NombreCarta, DiasDefault = @DiasDefault, ProximaCarta = @ProximaCarta, Texto = @Texto, Texto2 = @Texto2, TextoRTF = @TextoRTF," &
                              " Texto2RTF = @Texto2RTF, Firma = @Firma, MiraAnoEnCurso = @MiraAnoEnCurso, EsHTML = @EsHTML, Tipo = @Tipo WHERE IdCarta = @IdCarta",
                              "@NombreCarta", NombreCarta, "@DiasDefault", DiasDefault, "@ProximaCarta", If(ProximaCarta = 0, Nothing, CObj(ProximaCarta)), "@Texto", Texto, "@Texto2", Texto2,
                              "@TextoRTF", TextoRTF, "@Texto2RTF", Texto2RTF, "@Firma", Firma, "@MiraAnoEnCurso", MiraAnoEnCurso, "@EsHTML", EsHTML, "@Tipo", Tipo, "@IdCarta", IdCarta)
    End Sub

    Public Sub Cartas_D(ByVal IdCarta As Integer)
        EjecutarConParametros(_da, "DELETE FROM Cartas WHERE IdCarta = @IdCarta", "@IdCarta", IdCarta)
    End Sub

    ''' <summary>
    ''' Returns an empty table when no letter has that id.
    ''' </summary>
    Public Function Cartas_G1(ByVal IdCarta As Integer) As DataTable
        Return ConsultarConParametros(_da, SelectTexto & " WHERE C.IdCarta = @IdCarta", "@IdCarta", IdCarta)
    End Function

    ''' <summary>
    ''' Returns the letters of every Tipo, ordered by IdCarta.
    ''' </summary>
    Public Function Cartas_GA() As DataTable
        Return GetDataTable(SelectTexto & " ORDER BY C.IdCarta")
    End Function

    ''' <summary>The letters of one Tipo, by name when Orden is "Nombre" and otherwise by code.</summary>
    Public Function Cartas_GxTipo(ByVal Tipo As String, ByVal Orden As String) As DataTable
        ' Orden only chooses between two fixed ORDER BY clauses and is never written into the SQL.
        ' Any value other than "Nombre", Nothing included, sorts by Codigo, with IdCarta breaking
        ' ties.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE C.Tipo = @Tipo ORDER BY " & If(Orden = "Nombre", "C.NombreCarta", "C.Codigo, C.IdCarta"), "@Tipo", Tipo)
    End Function

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The search is done by the base Buscar. This overload supplies only this class's SELECT
        ' text, through a lambda, and the alias C of the Cartas table.
        Return MyBase.Buscar(columna, valor, Sub(stb) stb.Append(SelectTexto), "C")
    End Function

End Class
