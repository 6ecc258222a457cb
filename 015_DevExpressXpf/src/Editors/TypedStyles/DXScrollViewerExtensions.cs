namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerExtensionsStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
    }
}
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DXScrollViewerExtensionsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
    }
}
