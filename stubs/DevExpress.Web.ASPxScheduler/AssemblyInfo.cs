// Stand-in assembly attribute: the bootstrap fragment (053) overrides the web scheduler's protected internal members, as the library's own assemblies do.
using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("DevExpressWebBootstrap")]
