Imports System.Reflection
Imports Brivitia.Entidades

''' <summary>
''' Creates the dominios_win database once (database/Brivitia.sql + Dominios.sql) through the stand-in's command and
''' signs in the shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseDominiosWin
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("dominios_win", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "Dominios.sql"))
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub

    Public Shared Function Consultar(ByVal sql As String) As DataTable
        Dim da As New Brivitia.Datos.DataAccess()
        da.OpenConection()
        Try
            Return da.GetDataTable(sql)
        Finally
            da.CloseConection()
        End Try
    End Function
End Class

<CollectionDefinition("dominios_win")>
Public Class ColeccionDominiosWin
    Implements ICollectionFixture(Of BaseDominiosWin)
End Class

''' <summary>
''' Creates a screen the way a menu entry does: Archivo.Pantalla from StartupPath\Brivitia.Dominios.Win.exe.
''' </summary>
Public Module PantallaMenu
    Public Function Abrir(Of T As Form)(ByVal pantalla As String) As T
        Dim archivo As String = Path.Combine(Application.StartupPath, "Brivitia.Dominios.Win.exe")
        Return Mostrar(CType(Activator.CreateInstanceFrom(archivo, "Brivitia.Dominios.Win." & pantalla).Unwrap(), T))
    End Function

    ''' <summary>Shows a screen created the way the screen that opens it does.</summary>
    Public Function Mostrar(Of T As Form)(ByVal f As T) As T
        ' The dialogs a screen opens and never disposes stay owned by it: they are let go before the screen goes.
        AddHandler f.HandleDestroyed, Sub() Soltar(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Lets go of the dialogs a form owns, and of theirs.</summary>
    Public Sub Soltar(ByVal f As Form)
        For Each o In f.OwnedForms
            Soltar(o)
            o.Owner = Nothing
        Next
    End Sub

    ''' <summary>The control of a screen by its name (the designers' fields are Friend to Brivitia.Dominios.Win).</summary>
    Public Function Ctl(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        Return f.Controls.Find(nombre, True).OfType(Of T)().Single()
    End Function
End Module

Public Module Botones
    ''' <summary>Presses the toolbar button of a screen by its name (or its text, for one added in code), whichever of its tool strips holds it.</summary>
    Public Sub Presionar(ByVal f As Control, ByVal boton As String)
        Todos(f).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).First(Function(i) i.Name = boton OrElse (i.Name = "" AndAlso i.Text = boton)).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>In an agreement's or promise's detail: a plan of the given installments by unit (or by amount), paid online, inserted and accepted.</summary>
    Public Sub ArmarPlan(ByVal det As Form, ByVal cuotas As Integer, Optional ByVal porMonto As Boolean = False)
        Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroCuotas").Text = cuotas.ToString()
        Ctl(Of RadioButton)(det, If(porMonto, "rabMonto", "rabUnidad")).Checked = True
        Ctl(Of RadioButton)(det, "rabOnline").Checked = True
        Ctl(Of Button)(det, "btnInsertar").PerformClick()
        Ctl(Of Button)(det, "btnAceptar").PerformClick()
    End Sub

    Private Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function
End Module
