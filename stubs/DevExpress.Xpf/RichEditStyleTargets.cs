// Stand-in for the outside WPF controls library (RichEdit): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.RichEdit {
	public partial class CommandBarStyle {
	}
	public partial class CommandProvider {
	}
	public partial class CommentSuperTipItem : global::DevExpress.Xpf.Core.SuperTipItem {
	}
	public partial class DXRichEditAuthenticationOptions {
	}
	public partial class DXRichEditAutoCorrectOptions {
	}
	public partial class DXRichEditBehaviorOptions {
	}
	public partial class DXRichEditBookmarkOptions {
	}
	public partial class DXRichEditCommentOptions {
	}
	public partial class DXRichEditCopyPasteOptions {
	}
	public partial class DXRichEditDataFormatOptions {
	}
	public partial class DXRichEditDocumentCapabilitiesOptions {
	}
	public partial class DXRichEditDocumentExportOptions {
	}
	public partial class DXRichEditDocumentImportOptions {
	}
	public partial class DXRichEditDocumentSaveOptions {
	}
	public partial class DXRichEditDocumentSearchOptions {
	}
	public partial class DXRichEditFieldOptions {
	}
	public partial class DXRichEditFormattingMarkVisibilityOptions {
	}
	public partial class DXRichEditHorizontalRulerOptions {
	}
	public partial class DXRichEditHyperlinkOptions {
	}
	public partial class DXRichEditLayoutOptions {
	}
	public partial class DXRichEditMailMergeOptions {
	}
	public partial class DXRichEditPrintingOptions {
	}
	public partial class DXRichEditRangePermissionOptions {
	}
	public partial class DXRichEditSpellCheckerOptions {
	}
	public partial class DXRichEditTableOptions {
	}
	public partial class DXRichEditVerticalRulerOptions {
	}
	public partial class DocRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class DocumentUnit {
	}
	public partial class EPubRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class HoverMenuCalculator {
	}
	public partial class HtmlRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class IRichEditDocumentLoader {
	}
	public partial class ISpellChecker {
	}
	public partial class KeyCodeConverter {
	}
	public partial class MhtRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class OpenDocumentRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class OpenXmlRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class PlainTextRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class RichEditCommentControl : global::System.Windows.Controls.UserControl {
		public static readonly global::System.Windows.DependencyProperty DockLayoutManagerProperty = global::System.Windows.DependencyProperty.Register("DockLayoutManager", typeof(object), typeof(RichEditCommentControl));
		public static readonly global::System.Windows.DependencyProperty LayoutPanelProperty = global::System.Windows.DependencyProperty.Register("LayoutPanel", typeof(global::DevExpress.Xpf.Docking.LayoutPanel), typeof(RichEditCommentControl));
		public static readonly global::System.Windows.DependencyProperty RichEditControlProperty = global::System.Windows.DependencyProperty.Register("RichEditControl", typeof(object), typeof(RichEditCommentControl));
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(RichEditCommentControl));
	}
	public partial class RichEditControlProvider : global::System.Windows.FrameworkElement {
		public static readonly global::System.Windows.DependencyProperty RichEditControlProperty = global::System.Windows.DependencyProperty.Register("RichEditControl", typeof(object), typeof(RichEditControlProvider));
	}
	public partial class RichEditDocumentContent {
	}
	public partial class RichEditDocumentSource {
	}
	public partial class RichEditDocumentSourceProvider : global::DevExpress.Xpf.Core.DXDesignTimeControl {
		public static readonly global::System.Windows.DependencyProperty DocumentSourceProperty = global::System.Windows.DependencyProperty.Register("DocumentSource", typeof(global::DevExpress.Xpf.RichEdit.RichEditDocumentSource), typeof(RichEditDocumentSourceProvider));
		public static readonly global::System.Windows.DependencyProperty SourceProperty = global::System.Windows.DependencyProperty.Register("Source", typeof(object), typeof(RichEditDocumentSourceProvider));
	}
	public partial class RtfRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
	public partial class WordMLRichEditDocumentSourceProvider : global::DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider {
	}
}
namespace DevExpress.Xpf.RichEdit.Commands {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.RichEdit.Controls {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.RichEdit.Controls.Internal {
	public partial class CenterTabHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class DecimalTabHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class DefaultTabControl : global::System.Windows.Controls.Control {
	}
	public partial class DisabledHotZoneControl : global::System.Windows.Controls.Control {
	}
	public partial class FirstLineIndentHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class HorizontalHotZoneControl : global::System.Windows.Controls.Control {
		public static readonly global::System.Windows.DependencyProperty DisabledVisibilityProperty = global::System.Windows.DependencyProperty.Register("DisabledVisibility", typeof(global::System.Windows.Visibility), typeof(HorizontalHotZoneControl));
		public static readonly global::System.Windows.DependencyProperty EnabledVisibilityProperty = global::System.Windows.DependencyProperty.Register("EnabledVisibility", typeof(global::System.Windows.Visibility), typeof(HorizontalHotZoneControl));
	}
	public partial class HorizontalRulerControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.RulerControlBase {
	}
	public partial class HorizontalRulerSpaceAreaControl : global::System.Windows.Controls.Control {
	}
	public partial class HorizontalTableHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class LeftIndentBottomHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class LeftIndentHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class LeftTabHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class RichEditComment : global::DevExpress.Xpf.RichEdit.Controls.Internal.RichEditElement {
	}
	public partial class RichEditElement : global::System.Windows.Controls.ContentControl {
	}
	public partial class RichEditViewCommentsPresenter : global::DevExpress.Xpf.RichEdit.Controls.Internal.RichEditElement {
	}
	public partial class RichEditViewPage : global::DevExpress.Xpf.RichEdit.Controls.Internal.RichEditElement {
		/// <summary>
		/// Registered with no metadata, so a style setter here only stores CommentsHeight,
		/// CommentsLeft, CommentsTop, CommentsVisibility and CommentsWidth. No callback runs and
		/// nothing in this stub places or sizes a comment area from them.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommentsHeightProperty = global::System.Windows.DependencyProperty.Register("CommentsHeight", typeof(double), typeof(RichEditViewPage));
		public static readonly global::System.Windows.DependencyProperty CommentsLeftProperty = global::System.Windows.DependencyProperty.Register("CommentsLeft", typeof(double), typeof(RichEditViewPage));
		public static readonly global::System.Windows.DependencyProperty CommentsTopProperty = global::System.Windows.DependencyProperty.Register("CommentsTop", typeof(double), typeof(RichEditViewPage));
		public static readonly global::System.Windows.DependencyProperty CommentsVisibilityProperty = global::System.Windows.DependencyProperty.Register("CommentsVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditViewPage));
		public static readonly global::System.Windows.DependencyProperty CommentsWidthProperty = global::System.Windows.DependencyProperty.Register("CommentsWidth", typeof(double), typeof(RichEditViewPage));
	}
	public partial class RichEditViewPageContentControl : global::System.Windows.DependencyObject {
		/// <summary>
		/// Registered as attached without the static Get and Set accessor pair that WPF attached
		/// properties normally come with. A style setter or binding that reaches the property
		/// through this field resolves, but XAML attribute syntax on an element needs the Set
		/// accessor and does not.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommentsVisibilityProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommentsVisibility", typeof(global::System.Windows.Visibility), typeof(RichEditViewPageContentControl));
		public static readonly global::System.Windows.DependencyProperty CommentsWidthProperty = global::System.Windows.DependencyProperty.RegisterAttached("CommentsWidth", typeof(double), typeof(RichEditViewPageContentControl));
	}
	public partial class RightIndentHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class RightTabHotZoneControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.HorizontalHotZoneControl {
	}
	public partial class RulerActiveAreaControl : global::System.Windows.Controls.Control {
	}
	public partial class RulerControlBase : global::System.Windows.Controls.Control {
	}
	public partial class RulerNumberTickMarkControl : global::System.Windows.Controls.Control {
	}
	public partial class RulerTickMarkControl : global::System.Windows.Controls.Control {
	}
	public partial class TabTypeToggleBackgroundControl : global::System.Windows.Controls.Control {
	}
	public partial class TabTypeToggleHotZoneControl : global::System.Windows.Controls.Control {
	}
	public partial class VerticalRulerControl : global::DevExpress.Xpf.RichEdit.Controls.Internal.RulerControlBase {
	}
	public partial class VerticalRulerSpaceAreaControl : global::System.Windows.Controls.Control {
	}
}
namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.RichEdit.Menu {
	public partial class RichEditMenuCustomization {
	}
	public partial class RichEditPopupMenu {
	}
}
namespace DevExpress.Xpf.RichEdit.Printing.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.RichEdit.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
namespace DevExpress.Xpf.RichEdit.UI {
	public partial class RichEditSearchPanel : global::DevExpress.Xpf.Core.Native.SearchPanel {
		public static readonly global::System.Windows.DependencyProperty RichEditControlProperty = global::System.Windows.DependencyProperty.Register("RichEditControl", typeof(object), typeof(RichEditSearchPanel));
	}
}
