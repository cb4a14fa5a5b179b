Imports System.Reflection

<Assembly: AssemblyCompany("Brivitia Software")>
<Assembly: AssemblyProduct("Brivitia.SiCAP.Reglas")>
<Assembly: AssemblyCopyright("Copyright © Brivitia Software 2022")>
<Assembly: AssemblyTrademark("")>
<Assembly: AssemblyCulture("")>

<Assembly: AssemblyVersion("23.4.20.1")>
<Assembly: AssemblyFileVersion("23.4.20.1")>
