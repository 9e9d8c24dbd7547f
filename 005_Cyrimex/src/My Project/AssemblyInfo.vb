' The VB tests (tests/VbTests) reach the program's modules, which are Friend.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("VbTests")>
