' The tests drive the forms through their default instances and Friend controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("SyriLix.Tests")>
