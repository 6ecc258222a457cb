// Stand-in for the outside WPF controls library: the typed-style contract that 015's TypedStyleBase implements (it calls no member of it).
namespace DevExpress.Xpf.Core.Native {
    public interface ITypedStyle { }
}
// 015 declares the root typed styles of these namespaces in files that cannot all be built yet; the markers keep the namespaces
// that 015's TypedTrigger.cs and TypedStyleBase.cs import in existence meanwhile.
namespace System.Windows.TypedStyles {
    internal static class NamespaceMarker { }
}
namespace System.Windows.Controls.TypedStyles {
    internal static class NamespaceMarker { }
}
