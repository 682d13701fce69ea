Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("salonpilot")>
<Assembly: AssemblyDescription("Salon management: customers, appointments, cash register")>
<Assembly: AssemblyProduct("salonpilot")>
<Assembly: ComVisible(False)>
<Assembly: Guid("5d8f2c1e-7a43-4b9e-9c61-2f0e8b7a4d13")>
<Assembly: AssemblyVersion("1.4.3.8")>
<Assembly: AssemblyFileVersion("1.4.3.8")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Tests")>
