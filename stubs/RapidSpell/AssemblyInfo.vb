' Stand-in for the Keyoti.RapidSpell assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Keyoti.RapidSpell (stand-in)")>
