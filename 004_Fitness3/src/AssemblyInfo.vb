' The tests (tests/Fitness3.Tests) reach the program's modules and forms.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Fitness3.Tests")>
