Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("RENLENO")>
<Assembly: AssemblyDescription("Software Integrado de Rastreabilidade - V3")>
<Assembly: AssemblyCompany("Exemplo Software")>
<Assembly: AssemblyProduct("RENLENO")>
<Assembly: AssemblyCopyright("Copyright 2005-2013 Exemplo Software")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("3.0.0.0")>
<Assembly: AssemblyFileVersion("3.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("RENLENO.Tests")>
