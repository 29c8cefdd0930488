' General Information about an assembly is controlled through the following
' set of attributes. Change these attribute values to modify the information
' associated with an assembly.

<Assembly: System.Reflection.AssemblyTitle("SiNet")>
<Assembly: System.Reflection.AssemblyDescription("SiNet plays the streams of your satellite radio subscription through its web player, and shows station, song and album details with song alerts.")>
<Assembly: System.Reflection.AssemblyCompany("SiNet")>
<Assembly: System.Reflection.AssemblyProduct("SiNet")>
<Assembly: System.Reflection.AssemblyCopyright("Copyright © SiNet developers")>
<Assembly: System.Runtime.InteropServices.ComVisible(False)>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
<Assembly: System.Reflection.AssemblyFileVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("SiNet.Tests")>
