' Stand-in for the WScript assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("WScript (stand-in)")>
