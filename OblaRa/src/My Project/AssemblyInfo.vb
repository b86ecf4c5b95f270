Imports System.Reflection

<Assembly: AssemblyTitle("OblaRa")>
<Assembly: AssemblyProduct("OblaRa")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("OblaRa.Tests")>
