' The tests (tests/Manage.Tests) reach the program's Friend members: Module1's globals and the
' forms' controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("Manage.Tests")>
