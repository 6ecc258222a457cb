// Stand-in for namespaces of the outside chart designer and chart core that the fragment 031 imports but takes no name from.
namespace DevExpress.Charts.Designer { internal static class NamespaceDoc { } }
namespace DevExpress.Charts.HistoryRestoring { internal static class NamespaceDoc { } }
namespace DevExpress.Data.Native { internal static class NamespaceDoc { } }
namespace DevExpress.DataAnnotations { internal static class NamespaceDoc { } }
namespace DevExpress.Xpf.Charts.Designer.Native { internal static class NamespaceDoc { } }
namespace DevExpress.Xpf.Charts.Model { internal static class NamespaceDoc { } }
namespace DevExpress.Xpf.Charts.RangeControlClient { internal static class NamespaceDoc { } }
