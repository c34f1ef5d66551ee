Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("Task Control")>
<Assembly: AssemblyDescription("Counts the tasks of a paid assignment, times it, pauses, reminds of breaks, writes log files and shows a report.")>
<Assembly: AssemblyCompany("BRIRAREN")>
<Assembly: AssemblyProduct("Task Control")>
<Assembly: AssemblyCopyright("Copyright © BRIRAREN 2026")>
<Assembly: ComVisible(False)>
<Assembly: InternalsVisibleTo("TaskControl.Tests")>

<Assembly: AssemblyVersion("6.5.0.0")>
<Assembly: AssemblyFileVersion("6.5.0.0")>
