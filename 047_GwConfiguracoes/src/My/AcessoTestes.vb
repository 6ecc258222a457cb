' The configuration test project reaches the program's shared state (mdl_formulario) and its forms' controls, which are Friend.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwConfiguracoes.Tests")>
