// Stand-in for namespaces of the outside scheduler and core libraries that the fragment 010 imports but takes no name from.
namespace DevExpress.Xpf.Scheduling.Themes { internal static class NamespaceDoc { } }
namespace DevExpress.Xpf.Scheduling.Drawing { internal static class NamespaceDoc { } }
namespace DevExpress.Xpf.Scheduling.Adapters { internal static class NamespaceDoc { } }
namespace DevExpress.XtraScheduler.Internal { internal static class NamespaceDoc { } }
namespace DevExpress.XtraScheduler.Native { internal static class NamespaceDoc { } }
