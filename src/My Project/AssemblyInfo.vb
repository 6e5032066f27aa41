Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("welnerex")>
<Assembly: AssemblyProduct("welnerex")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("welnerex.Tests")>
