// Stand-in assembly attributes: the web fragments override the library's protected internal members, as its own assemblies do.
// 004 (DevExpressWebASPxScheduler) overrides them as protected, as an outside assembly does, so it is no friend.
using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("DevExpressDashboardWeb")]
[assembly: InternalsVisibleTo("DevExpressWebASPxRichEdit")]
[assembly: InternalsVisibleTo("DevExpressWebASPxTreeList")]
[assembly: InternalsVisibleTo("DevExpressWebBootstrap")]
[assembly: InternalsVisibleTo("DemoTheme")]
