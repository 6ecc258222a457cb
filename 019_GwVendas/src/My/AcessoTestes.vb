' The sales test projects reach the program's shared state (mdl_formularios) and its forms' controls, which are Friend.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwVendas.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwVendas.Caixa.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwVendas.Mesas.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwVendas.Delivery.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwVendas.Relatorios.Tests")>
