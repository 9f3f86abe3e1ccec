Imports System.Runtime.CompilerServices

' The tests (tests/VeldeTra.Tests) run the program's own modules and forms.
<Assembly: InternalsVisibleTo("VeldeTra.Tests")>
