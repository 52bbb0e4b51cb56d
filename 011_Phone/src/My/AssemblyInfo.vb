' The tests drive the program's own modules and forms.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("phone.Tests")>
