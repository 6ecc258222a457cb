// Namespaces of the typed-style family that the fragment's files import while none of the fragment's files declares a type in them
// (a marker class gives each namespace a home).
namespace System.Windows.Controls.TypedStyles.Native { internal static class NamespaceMarker { } }
namespace System.Windows.Media.TypedStyles { internal static class NamespaceMarker { } }
namespace System.Windows.Documents.TypedStyles { internal static class NamespaceMarker { } }
namespace System.Windows.Automation.Peers.TypedStyles { internal static class NamespaceMarker { } }
