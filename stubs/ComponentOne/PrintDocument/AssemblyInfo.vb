' Stand-in for the C1.C1PrintDocument assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("C1.C1PrintDocument (stand-in)")>
