// Stand-in assembly attributes: the web fragments override the library's protected internal members, as its own assemblies do.
using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("DevExpressDashboardWeb")]
[assembly: InternalsVisibleTo("DevExpressWebASPxRichEdit")]
[assembly: InternalsVisibleTo("DevExpressWebASPxTreeList")]
[assembly: InternalsVisibleTo("DevExpressWebASPxScheduler")]
[assembly: InternalsVisibleTo("DevExpressWebBootstrap")]
[assembly: InternalsVisibleTo("DemoTheme")]
