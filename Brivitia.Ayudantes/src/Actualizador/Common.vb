Imports System.Configuration

Namespace Actualizador
Public Class Common
    Public Shared Function GetUpgradesInfo(ByVal appName As String, ByVal moduleName As String, ByVal pathUpdater As String, ByVal versionActual As String) As Boolean
        Dim g_getInfo As Boolean
        Dim myConfigReader As New AppSettingsReader
        Dim p As New Process
        ' Arguments are joined with single spaces, so appName "Ventas", moduleName "Stock" and
        ' versionActual "1.2.0" give the command line "Ventas Stock 1.2.0 QRY". Output is
        ' redirected but never read, and the call does not wait for the process to end.
        Dim myStartInfo As New ProcessStartInfo(pathUpdater, appName + " " + moduleName + " " + versionActual + " " + "QRY")
        myStartInfo.UseShellExecute = False
        myStartInfo.RedirectStandardOutput = True
        p.StartInfo = myStartInfo
        p.Start()
        p.Close()
        Return g_getInfo
    End Function

    ''' <summary>
    ''' Returns Nothing when the file does not exist. Otherwise the assembly is loaded with LoadFrom
    ''' into the current application domain.
    ''' </summary>
    Public Shared Function GetAssembly(ByVal path As String) As Reflection.Assembly
        Dim a As Reflection.Assembly = Nothing
        If System.IO.File.Exists(path) Then
            a = System.Reflection.Assembly.LoadFrom(path)
        End If
        GetAssembly = a

    End Function

    Public Shared Function GetAssemblyName(ByVal path As String) As Reflection.AssemblyName
        Dim a As Reflection.Assembly = Nothing
        Dim an As New Reflection.AssemblyName()
        ' A missing file yields version 0.0.0 instead of Nothing, so callers can still compare
        ' versions. For example, any installed 1.0.0 compares higher.
        an.Version = New Version("0.0.0")
        If System.IO.File.Exists(path) Then
            a = System.Reflection.Assembly.LoadFrom(path)
            an = a.GetName()
        End If

        a = Nothing
        GetAssemblyName = an
    End Function

    Public Shared Function GetAssemblyAttribs(ByVal a As Reflection.Assembly) As Collections.Specialized.NameValueCollection
        Dim myAttribs As New Collections.Specialized.NameValueCollection
        Dim myAttrib As Object
        Dim myAttrs As Object()
        ' Only attributes declared on the assembly itself are read. The local reference is cleared
        ' afterwards because only the attribute array is needed.
        myAttrs = a.GetCustomAttributes(False)
        a = Nothing
        Dim tipo As String
        Dim valor As String
        For Each myAttrib In myAttrs
            tipo = myAttrib.GetType.ToString()
            valor = ""
            ' Built-in attributes are matched on their full type name. The two custom attributes
            ' are matched in Case Else by name suffix, because their runtime name carries the
            ' namespace and the enclosing Common class.
            Select Case tipo

                Case "System.Reflection.AssemblyTrademarkAttribute"
                    tipo = "Trademark"
                    valor = CType(myAttrib, System.Reflection.AssemblyTrademarkAttribute).Trademark.ToString()
                Case "System.Reflection.AssemblyProductAttribute"
                    tipo = "Product"
                    valor = CType(myAttrib, System.Reflection.AssemblyProductAttribute).Product.ToString()
                Case "System.Reflection.AssemblyCopyrightAttribute"
                    tipo = "Copyright"
                    valor = CType(myAttrib, System.Reflection.AssemblyCopyrightAttribute).Copyright.ToString()
                Case "System.Reflection.AssemblyCompanyAttribute"
                    tipo = "Company"
                    valor = CType(myAttrib, System.Reflection.AssemblyCompanyAttribute).Company.ToString()
                Case "System.Reflection.AssemblyTitleAttribute"
                    tipo = "Title"
                    valor = CType(myAttrib, System.Reflection.AssemblyTitleAttribute).Title.ToString()
                Case "System.Reflection.AssemblyDescriptionAttribute"
                    tipo = "Description"
                    valor = CType(myAttrib, System.Reflection.AssemblyDescriptionAttribute).Description.ToString()
                Case Else
                    If tipo.EndsWith("AssemblyModuleNameAttribute") Then
                        tipo = "ModuleName"
                        valor = CType(myAttrib, AssemblyModuleNameAttribute).ModuleName.ToString()
                    ElseIf tipo.EndsWith("AssemblyAppNameAttribute") Then
                        tipo = "AppName"
                        valor = CType(myAttrib, AssemblyAppNameAttribute).AppName.ToString()
                    End If
            End Select
            ' Attributes with an empty value, and any unrecognised attribute, leave valor empty
            ' and are skipped.
            If valor <> "" Then
                ' Get returns Nothing for a missing key, and VB treats Nothing = "" as True. So
                ' only the first value found for each key is kept.
                If myAttribs.Get(tipo) = "" Then

                    myAttribs.Add(tipo, valor)
                End If
            End If
        Next

        GetAssemblyAttribs = myAttribs
    End Function

    'SI LA APLICACION LA CORRO COMO MODULO, PUEDO CONTROLAR Q se verifica version desde onStart con este metodo
    Public Shared Function CheckVersion(ByVal appName As String, ByVal moduleName As String, ByVal startupPath As String, ByVal modulePath As String, ByVal url As String) As Boolean
        Dim g_getInfo As Boolean
        ' The updater must sit in the startup folder under the name Actualizador.exe.
        Dim pathUpdater As String = startupPath + "\" + "Actualizador.exe"
        Dim appType As String = "MODULE"
        Dim bHaceUpdate As Boolean = True
        Dim archivo As String = startupPath + "\" + "ServidorActualizacion.sin"
        ' If the server file exists, its contents replace the url argument. If not, the given url
        ' is saved there, so the first url passed is reused on every later call.
        If System.IO.File.Exists(archivo) Then
            url = My.Computer.FileSystem.ReadAllText(archivo)
        Else
            My.Computer.FileSystem.WriteAllText(archivo, url, False)
        End If

        Dim p As New Process
        ' modulePath is quoted so a path with spaces stays one argument. Example: "C:\Apps\Mi
        ' Modulo.dll" arrives as a single argument, followed by the url.
        Dim myStartInfo As New ProcessStartInfo(pathUpdater, appName + " " + moduleName + " " + appType + " " + ControlChars.Quote + modulePath + ControlChars.Quote + " " + url)
        myStartInfo.UseShellExecute = False
        myStartInfo.RedirectStandardOutput = True
        p.StartInfo = myStartInfo
        p.Start()
        ' All output is read before WaitForExit. This avoids a hang if the updater fills the
        ' redirected output pipe while the caller is waiting.
        Dim salidaDeProceso As String = p.StandardOutput.ReadToEnd().Trim()
        p.WaitForExit()
        p.Close()
        ' After trimming, the comparison ignores case. Only the exact text "false" returns the
        ' unassigned g_getInfo, which is False. Any other output, empty included, returns True.
        If salidaDeProceso.ToLower() <> "false" Then
            Return bHaceUpdate
        Else
            Return g_getInfo
        End If

    End Function

    '*********************************************************************************************************
    'Create a user defined attribute
    '*********************************************************************************************************
    <AttributeUsage(AttributeTargets.Assembly, AllowMultiple:=False)> _
    Public Class AssemblyAppNameAttribute

        Inherits Attribute

        Private _strAppName As String

        Public Sub New(ByVal appName As String)
            _strAppName = appName
        End Sub

        ''' <summary>
        ''' Read by GetAssemblyAttribs under the key "AppName". It is Overridable, so a derived
        ''' attribute can supply its own value.
        ''' </summary>
        Public Overridable ReadOnly Property AppName() As String
            Get
                Return _strAppName
            End Get
        End Property

    End Class

    ''' <summary>
    ''' AllowMultiple is False, so an assembly carries at most one module name. GetAssemblyAttribs
    ''' reads it under the key "ModuleName".
    ''' </summary>
    <AttributeUsage(AttributeTargets.Assembly, AllowMultiple:=False)> _
    Public Class AssemblyModuleNameAttribute

        Inherits Attribute

        Private _strModuleName As String

        Public Sub New(ByVal moduleName As String)
            _strModuleName = moduleName
        End Sub

        Public Overridable ReadOnly Property ModuleName() As String
            Get
                Return _strModuleName
            End Get
        End Property

    End Class

End Class
End Namespace
