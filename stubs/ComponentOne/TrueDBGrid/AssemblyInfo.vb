' Stand-in for the C1.Win.C1TrueDBGrid assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("C1.Win.C1TrueDBGrid (stand-in)")>
