// Namespaces of the dashboard engine and its data layers that the dashboard fragments import and that hold no type used yet.
namespace DevExpress.DashboardCommon.Service { internal static class NamespaceDoc { } }
namespace DevExpress.DashboardCommon.Data { internal static class NamespaceDoc { } }
namespace DevExpress.DashboardCommon.Layout { internal static class NamespaceDoc { } }
namespace DevExpress.DashboardCommon.Server { internal static class NamespaceDoc { } }
namespace DevExpress.DashboardExport { internal static class NamespaceDoc { } }
namespace DevExpress.PivotGrid.PivotTable { internal static class NamespaceDoc { } }
namespace DevExpress.PivotGrid.PivotTable.Data { internal static class NamespaceDoc { } }
namespace DevExpress.PivotGrid.Internal.ThinClientDataSource { internal static class NamespaceDoc { } }
namespace DevExpress.PivotGrid.CollapseState { internal static class NamespaceDoc { } }
namespace DevExpress.XtraPivotGrid { internal static class NamespaceDoc { } }
namespace DevExpress.XtraPivotGrid.Data { internal static class NamespaceDoc { } }
namespace DevExpress.Xtra.Common.DataAnnotations { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess.Native.Data { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess.ObjectBinding { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess.Native.ObjectBinding { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess.Localization { internal static class NamespaceDoc { } }
namespace DevExpress.DataAccess.EntityFramework { internal static class NamespaceDoc { } }
namespace DevExpress.Data.PivotGrid { internal static class NamespaceDoc { } }
namespace DevExpress.PropertyGrid.Internal { internal static class NamespaceDoc { } }
namespace DevExpress.Native { internal static class NamespaceDoc { } }
namespace DevExpress.DataProcessing.InMemoryDataProcessor {
    public enum QuerySortMode { None, Value, DisplayText }
}
namespace DevExpress.XtraEditors { internal static class NamespaceDoc { } }
