Imports System.Reflection

' The client version (version.interface.build.revision) that the splash and Main compare with the
' server's: version 44, interface 1, as the registry key and the About screen name it.
<Assembly: AssemblyTitle("TELLERA")>
<Assembly: AssemblyProduct("TELLERA")>
<Assembly: AssemblyVersion("44.1.0.0")>
<Assembly: AssemblyFileVersion("44.1.0.0")>
