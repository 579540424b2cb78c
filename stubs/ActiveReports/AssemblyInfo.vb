' Stand-in for the DataDynamics.ActiveReports assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("DataDynamics.ActiveReports (stand-in)")>
