' Rules for the images attached to access types. Insertar, Actualizar and Borrar go through
' EjecutaSP, which in one transaction writes the image row and, for insert and update, the photo
' bytes too. The read methods load rows from SqlServer.TiposAccesosImagenes and map them with
' CargarUno, which resolves the access type through a separate TiposAccesos rules object and
' copies Foto and ColorFuente only when the row carries them. GetCodigoMaximo queries the table
' directly through da with inline SQL instead of the command object.
Imports Brivitia.SiCAP.Entidades.Publicos
Imports System.IO
Imports System.Text

Public Class TiposAccesosImagenes
    Inherits SiCAP.Reglas.Base
#Region "Constructors"

    Public Sub New()

        MyBase.new()
        Me.NombreEntidad = "TiposAccesosImagenes"
        da = New Brivitia.Datos.DataAccess

    End Sub

    ''' <summary>
    ''' Friend, so only code in this assembly can hand in a shared DataAccess. It does not chain to
    ''' New(), so no default DataAccess is created first.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)

        MyBase.new()
        Me.NombreEntidad = "TiposAccesosImagenes"
        Me.da = accesoDatos

    End Sub

#End Region 'Constructors
#Region "BRModeloCS"

    Public Overrides Sub Insertar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(entidad As SiCAP.Entidades.Buscar) As System.Data.DataTable
        Dim s As New Sqlserver.TiposAccesosImagenes(da)
        ' Passes the search value as text, so non-string values are converted with ToString.
        Return s.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim s As New Sqlserver.TiposAccesosImagenes(da)
        Return s.TipoAccesosImagenes_GA
    End Function
    ''' <summary>
    ''' Returns the highest IdTipoAccesoImagen, or 0 when the table is empty and MAX yields NULL. It
    ''' does not add one, so a caller that needs the next id must do that itself.
    ''' </summary>
    Public Function GetCodigoMaximo() As Integer
        Dim Codigo As Integer = 0
        Dim sb As New StringBuilder("")
        sb.Length = 0
        With sb
            .Append("SELECT MAX(IdTipoAccesoImagen) AS Maximo")
            .Append(" FROM TiposAccesosImagenes")
        End With
        Dim dt As DataTable
        dt = da.GetDataTable(sb.ToString)
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString()) Then
                Codigo = Integer.Parse(dt.Rows(0).Item("Maximo").ToString())
            End If
        End If
        Return Codigo
    End Function
#End Region
    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)
        Try
            Dim ti As Entidades.TipoAccesoImagen = Nothing
            ' CType makes any entity that is not a TipoAccesoImagen fail before the connection
            ' opens.
            ti = CType(entidad, Entidades.TipoAccesoImagen)
            da.OpenConection()
            da.BeginTransaction()
            Dim s As New Sqlserver.TiposAccesosImagenes(da)
            Select Case tipo
                ' Insert and update write the row first and then the photo keyed by
                ' IdTipoAccesoImagen, both inside the same transaction, so a failed photo write
                ' also undoes the row change. Delete removes by id only.
                Case SiCAP.Reglas.Base.TipoSP._I
                    'Insertar la imagen del Tipo de Acceso
                    s.TipoAccesosImagenes_I(ti)
                    'grabar foto
                    s.GrabarFoto(GetFotoFromBites(ti.Foto), ti.IdTipoAccesoImagen)
                Case SiCAP.Reglas.Base.TipoSP._U
                    'Actualizar la imagen del Tipo de Acceso
                    s.TipoAccesosImagenes_U(ti)
                    'grabar foto
                    s.GrabarFoto(GetFotoFromBites(ti.Foto), ti.IdTipoAccesoImagen)
                Case SiCAP.Reglas.Base.TipoSP._D
                    'eliminar la imagen del Tipo de Acceso
                    s.TipoAccesosImagenes_D(ti.IdTipoAccesoImagen)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Foto is loaded only when the result has a Foto column and it is not empty, so queries that
    ''' omit the image column still map; in that case dr("Foto") must hold a byte array, or CType
    ''' throws. The id, by contrast, is parsed unconditionally.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.SiCAP.Entidades.TipoAccesoImagen, ByVal dr As DataRow)
        With o
            .IdTipoAccesoImagen = Integer.Parse(dr(Entidades.TipoAccesoImagen.Columnas.IdTipoAccesoImagen.ToString()).ToString())
            Dim TipoAcceso As Entidades.TipoAcceso
            Dim TipoAccesos As New Reglas.TiposAccesos
            ' The access type is looked up through a new TiposAccesos object with its own
            ' DataAccess, adding one query per row, and its IdTipoAcceso is copied back.
            TipoAcceso = TipoAccesos.GetUno(dr(Entidades.TipoAccesoImagen.Columnas.IdTipoAcceso.ToString()).ToString())
            .IdTipoAcceso = TipoAcceso.IdTipoAcceso
            If dr.Table.Columns.Contains(Entidades.TipoAccesoImagen.Columnas.Foto.ToString()) Then
                If Not (String.IsNullOrEmpty(dr(Entidades.TipoAccesoImagen.Columnas.Foto.ToString()).ToString())) Then
                    Dim foto As Byte()
                    foto = CType(dr("Foto"), Byte())
                    Dim _temp_Foto As New MemoryStream(foto)
                    .Foto = foto
                End If

            End If
            ' An empty or DBNull colour leaves ColorFuente at the entity's default.
            If Not (String.IsNullOrEmpty(dr(Entidades.TipoAccesoImagen.Columnas.ColorFuente.ToString()).ToString())) Then
                .ColorFuente = dr(Entidades.TipoAccesoImagen.Columnas.ColorFuente.ToString()).ToString()
            End If
        End With
    End Sub
    ''' <summary>
    ''' No match returns an empty TipoAccesoImagen instead of an error.
    ''' </summary>
    Public Function GetUno(ByVal IdTipoAccesoImagen As Integer) As Entidades.TipoAccesoImagen
        Dim dt As DataTable
        Dim s As New SqlServer.TiposAccesosImagenes(da)
        dt = s.TipoAccesosImagenes_G1(IdTipoAccesoImagen)
        Dim ti As New Entidades.TipoAccesoImagen
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(ti, dt.Rows(0))
        End If
        Return ti
    End Function

    ''' <summary>
    ''' Runs one CargarUno per row of GetAll, so each image also costs a TiposAccesos lookup. An
    ''' empty table gives an empty list.
    ''' </summary>
    Public Function GetTodas() As List(Of Entidades.TipoAccesoImagen)
        Dim dt As DataTable = GetAll()
        Dim TipoAcceso As Entidades.TipoAccesoImagen
        Dim ListTipoAccesoImagen As New List(Of Entidades.TipoAccesoImagen)
        For Each dr As DataRow In dt.Rows
            TipoAcceso = New Entidades.TipoAccesoImagen()
            CargarUno(TipoAcceso, dr)
            ListTipoAccesoImagen.Add(TipoAcceso)
        Next
        Return ListTipoAccesoImagen
    End Function
    ''' <summary>
    ''' Looks up the image by access type id instead of image id. Only the first row is mapped, and
    ''' no match gives an empty entity.
    ''' </summary>
    Public Function GetUnoxTipoAcceso(ByVal IdTipoAcceso As String) As Entidades.TipoAccesoImagen
        Dim dt As DataTable
        Dim s As New SqlServer.TiposAccesosImagenes(da)
        dt = s.GetImagenTipoAcceso(IdTipoAcceso)
        Dim ti As New Entidades.TipoAccesoImagen
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(ti, dt.Rows(0))
        End If
        Return ti
    End Function

End Class
