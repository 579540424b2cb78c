' Stand-in for the MailBee assembly, which can't be had here: see README (stubs/).
<Assembly: System.Reflection.AssemblyTitle("MailBee (stand-in)")>
