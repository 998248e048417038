Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("Vertebrata")>
<Assembly: AssemblyDescription("Klassifikation der Wirbeltiere mit Einteilungs- und Artendatenbank")>
<Assembly: AssemblyCompany("Vertebrata")>
<Assembly: AssemblyProduct("Enzyklopädie der Wirbeltiere")>
<Assembly: AssemblyCopyright("Copyright © 2026")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("VertebrataApp.Tests")>
