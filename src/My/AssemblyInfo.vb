Imports System.Reflection
Imports System.Runtime.InteropServices

' General Information about an assembly is controlled through the following
' set of attributes. My.Application.Info reads them (frmAbout, MyGlobals.Version and Product).

<Assembly: AssemblyTitle("Training Manager 3")>
<Assembly: AssemblyDescription("Keeps a company's training register: employees, training, roles, training events and training status.")>
<Assembly: AssemblyCompany("Training Manager")>
<Assembly: AssemblyProduct("Training Manager 3")>
<Assembly: AssemblyCopyright("Copyright © Training Manager")>
<Assembly: AssemblyTrademark("")>

<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("3.0.0.0")>
<Assembly: AssemblyFileVersion("3.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("TrainingManager3.Tests")>
