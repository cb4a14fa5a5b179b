Imports System.Reflection
Imports Brivitia.Entidades

''' <summary>
''' Creates the sicap_win database once (database/Brivitia.sql + SiCAP.sql) through the stand-in's command, with the
''' provider, vehicle make and model, owner and infraction that the screens' jobs start from, and signs in the
''' shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseSiCAPWin
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("sicap_win", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "SiCAP.sql"))
        Ejecutar("INSERT INTO Proveedores (IdProveedor, CodigoProveedor, NombreProveedor, TipoDocProveedor, NroDocProveedor) VALUES (1, 1, 'Proveedor Uno', 'CUIT', 30111111118)")
        Ejecutar("INSERT INTO MarcasVehiculos (IdMarcaVehiculo, NombreMarcaVehiculo) VALUES (1, 'Ford')")
        Ejecutar("INSERT INTO ModelosVehiculos (IdModeloVehiculo, NombreModeloVehiculo, IdMarcaVehiculo) VALUES (1, 'Ka', 1)")
        Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, Direccion, Telefono, Celular, IdCategoria, Activo, IdLocalidad)" &
                 " VALUES (7, 707, 'Perez Dueño', 'DNI', 17000007, 'Lote 7', '4000', '155', 1, 1, 1)")
        Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, Direccion, Telefono, Celular, IdCategoria, Activo, IdLocalidad)" &
                 " VALUES (8, 808, 'Gomez Autoriza', 'DNI', 18000008, 'Oficina 8', '4001', '156', 1, 1, 1)")
        Ejecutar("INSERT INTO Visitantes (TipoDocVisitante, NroDocVisitante, NombreVisitante, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento, FechaAlta, Observacion, Activo)" &
                 " VALUES ('DNI', 30000003, 'Rita Visita', '', 1, '', '', '', '1990-01-01', '2024-01-01', '', 1)")
        Ejecutar("INSERT INTO Visitantes (TipoDocVisitante, NroDocVisitante, NombreVisitante, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento, FechaAlta, Observacion, Activo)" &
                 " VALUES ('DNI', 30000004, 'Ernesto Entrevistado', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1)")
        ' This machine is a PC of the main gatehouse (the gate screens take their gatehouse from the machine's name).
        Ejecutar("INSERT INTO PCs (NombrePC, IdPorteria, PermiteConectar, ConectaAutmaticamente) VALUES (@p0, 'PRINCIPAL', 1, 0)", My.Computer.Name)
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub
End Class

<CollectionDefinition("sicap_win")>
Public Class ColeccionSiCAPWin
    Implements ICollectionFixture(Of BaseSiCAPWin)
End Class

''' <summary>
''' Answers the message boxes and closes the notices a screen shows while a test presses its buttons: each message is
''' recorded by its text and answered (Yes unless told).
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal respuesta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                            Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                            f.DialogResult = respuesta
                                        ElseIf TypeOf f Is Brivitia.SiCAP.Win.AvisoLogueoHuellaDigital Then
                                            Mensajes.Add(CType(f, Brivitia.SiCAP.Win.AvisoLogueoHuellaDigital).Evento.ToString())
                                            f.DialogResult = DialogResult.OK
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>
''' Creates a screen the way a menu entry does: Archivo.Pantalla from StartupPath\Brivitia.SiCAP.Win.exe.
''' </summary>
Public Module PantallaMenu
    Public Function Abrir(Of T As Form)(ByVal pantalla As String) As T
        Dim archivo As String = Path.Combine(Application.StartupPath, "Brivitia.SiCAP.Win.exe")
        Dim f = CType(Activator.CreateInstanceFrom(archivo, "Brivitia.SiCAP.Win." & pantalla).Unwrap(), T)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The control of a screen by its name.</summary>
    Public Function Ctl(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        Dim hallados = f.Controls.Find(nombre, True)
        If hallados.OfType(Of T)().Count() <> 1 Then
            Throw New InvalidOperationException(nombre & ": " & String.Join(", ", hallados.Select(Function(c) c.GetType().FullName)))
        End If
        Return hallados.OfType(Of T)().Single()
    End Function
End Module

''' <summary>Runs the action on the dialog of type T as soon as it shows (ShowDialog blocks the caller), closes it, and disposes it at the end.</summary>
Public Class Dialogo(Of T As Form)
    Implements IDisposable
    Private ReadOnly _timer As New Timer With {.Interval = 100}
    Private _form As T

    Public Sub New(ByVal accion As Action(Of T))
        AddHandler _timer.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                    If f Is Nothing Then Return
                                    _timer.Stop()
                                    _form = f
                                    accion(f)
                                    If f.Visible Then f.Close()
                                End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
        If _form IsNot Nothing Then _form.Dispose()
    End Sub
End Class
