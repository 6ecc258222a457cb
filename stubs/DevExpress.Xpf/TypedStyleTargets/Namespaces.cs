// Stand-in for the outside WPF controls library: namespaces that 015's typed styles import and that hold none of the types they name.
namespace System.Windows.Data.Native { internal static class NamespaceMarker { } }
namespace System.Windows.Interactivity { internal static class NamespaceMarker { } }
namespace DevExpress.Xml { internal static class NamespaceMarker { } }
namespace DevExpress.Xpf.Contexts { internal static class NamespaceMarker { } }
namespace DevExpress.Xpf.ReportDesigner { internal static class NamespaceMarker { } }
namespace DevExpress.Xpf.Reports.UserDesigner.General { internal static class NamespaceMarker { } }
namespace DevExpress.Xpf.Reports.UserDesigner.Commands { internal static class NamespaceMarker { } }
namespace DevExpress.Diagram.Core.Shapes { internal static class NamespaceMarker { } }
namespace DevExpress.Diagram.Core.Themes { internal static class NamespaceMarker { } }
namespace DevExpress.Diagram.Core.Layout.Native { internal static class NamespaceMarker { } }
