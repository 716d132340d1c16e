Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("SollaNo")>
<Assembly: AssemblyDescription("Vocabulary trainer")>
<Assembly: AssemblyProduct("SollaNo")>
<Assembly: AssemblyCopyright("Copyright © SollaNo developers")>
<Assembly: AssemblyVersion("5.23.0.0")>
<Assembly: AssemblyFileVersion("5.23.0.0")>
<Assembly: InternalsVisibleTo("SollaNo.Tests")>
