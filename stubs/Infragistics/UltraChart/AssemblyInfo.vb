' Stand-in for the Infragistics.UltraChart assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Infragistics.UltraChart (stand-in)")>
