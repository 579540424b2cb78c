' Stand-in for the Infragistics.Excel assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Infragistics.Excel (stand-in)")>
