' The tests drive the forms through their default instances and Friend controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("SyriLix.Tests")>

' Help > About shows these through My.Application.Info.
<Assembly: System.Reflection.AssemblyTitle("SyriLix")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
