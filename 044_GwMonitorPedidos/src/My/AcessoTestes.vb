' The monitor's test project reaches the program's module (mdl_funcoes) and its forms' controls, which are Friend.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwMonitorPedidos.Tests")>
