' Stand-in for the Leadtools assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Leadtools (stand-in)")>
