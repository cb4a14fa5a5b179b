Imports System.Reflection
Imports Actualizador = Brivitia.Ayudantes.Actualizador

<Assembly: AssemblyTitle("Pruebas de Ayudantes")>
<Assembly: AssemblyProduct("Brivitia")>
<Assembly: Brivitia.Ayudantes.Actualizador.Common.AssemblyAppName("SiClub")>
<Assembly: Brivitia.Ayudantes.Actualizador.Common.AssemblyModuleName("Socios")>

''' <summary>
''' The assembly attributes read here are the four declared at the top of this file, so the expected
''' strings must change along with them.
''' </summary>
Public Class ActualizadorTests

    <Fact>
    Public Sub GetAssemblyAttribsLeeTituloProductoAplicacionYModulo()
        Dim attribs = Actualizador.Common.GetAssemblyAttribs(GetType(ActualizadorTests).Assembly)
        Assert.Equal("Pruebas de Ayudantes", attribs("Title"))
        Assert.Equal("Brivitia", attribs("Product"))
        Assert.Equal("SiClub", attribs("AppName"))
        Assert.Equal("Socios", attribs("ModuleName"))
    End Sub

    <Fact>
    Public Sub GetAssemblyNameDeUnArchivoQueNoExisteDaVersionCero()
        ' A fresh GUID in the file name makes sure the file is absent. The expected result is a
        ' name with version 0.0.0 rather than an exception, and GetAssembly on a missing path
        ' gives Nothing.
        Dim an = Actualizador.Common.GetAssemblyName(IO.Path.Combine(IO.Path.GetTempPath(), "no-existe-" & Guid.NewGuid().ToString() & ".dll"))
        Assert.Equal(New Version("0.0.0"), an.Version)
        Assert.Null(Actualizador.Common.GetAssembly("/no/existe.dll"))
    End Sub

End Class
