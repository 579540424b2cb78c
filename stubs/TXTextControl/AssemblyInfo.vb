' Stand-in for the TXTextControl assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("TXTextControl (stand-in)")>
