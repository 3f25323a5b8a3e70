Imports System
Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("LorbeTro DataLink")>
<Assembly: AssemblyDescription("Downloads, browses and previews LorbeTro section measurement files, and updates LorbeTro firmware.")>
<Assembly: AssemblyCompany("ALLARIA Instruments")>
<Assembly: AssemblyProduct("LorbeTro DataLink")>
<Assembly: AssemblyCopyright("Copyright © ALLARIA Instruments")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("3.0.0.0")>
<Assembly: AssemblyFileVersion("3.0.0.0")>

<Assembly: Runtime.CompilerServices.InternalsVisibleTo("NordaDex.Tests")>
