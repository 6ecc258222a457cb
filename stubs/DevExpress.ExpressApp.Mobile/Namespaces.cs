// Stand-in for namespaces of the outside mobile platform, data service and data libraries that fragment 054's files name in using directives without using any of their types: each holds only this documentation class.
namespace DevExpress.ExpressApp.Mobile.DetailViewMarkup { /// <summary>The detail-view markup types (none used here).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.Mobile.Utils { /// <summary>The mobile platform's utilities (none used here).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.Mobile.Services.Logical { /// <summary>The client logic types (none used here).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.Mobile.Model { /// <summary>The mobile model extensions (none used here).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.DataService.Odata { /// <summary>The data service's OData helpers (none used here).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.Mobile.DataAccess { /// <summary>The mobile data-access types (none used here; fragment 006 names it).</summary>
    internal static class NamespaceDoc { } }
namespace DevExpress.ExpressApp.Mobile.Adapters { /// <summary>The mobile adapters (none used here; fragment 006 names it).</summary>
    internal static class NamespaceDoc { } }
