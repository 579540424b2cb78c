' Stand-in for the Infragistics.Win assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Infragistics.Win (stand-in)")>
