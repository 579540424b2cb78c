' Stand-in for the Infragistics.Win.UltraWinSchedule assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("Infragistics.Win.UltraWinSchedule (stand-in)")>
