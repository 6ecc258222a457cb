// Stand-in for the outside WPF controls library (Accordion): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed).
namespace DevExpress.Xpf.Accordion {
	public partial class AccordionExpandButton {
	}
	public partial class AccordionItem : global::System.Windows.Controls.TreeViewItem {
		/// <summary>
		/// Like every field in this file, this is registered with no metadata and has no CLR
		/// wrapper. The value therefore takes its type's default (false, null or 0), and no
		/// callback runs when it changes. A style can set it, but nothing here reads it, unlike the
		/// library's AccordionItem, which draws glyphs, shows peek forms and runs commands from
		/// these values.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty AllowPeekFormProperty = global::System.Windows.DependencyProperty.Register("AllowPeekForm", typeof(bool), typeof(AccordionItem));
		/// <summary>
		/// This is typed as object here, so the property system accepts any value, while the
		/// library's Command takes an ICommand.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty CommandProperty = global::System.Windows.DependencyProperty.Register("Command", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty CommandParameterProperty = global::System.Windows.DependencyProperty.Register("CommandParameter", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty CommandTargetProperty = global::System.Windows.DependencyProperty.Register("CommandTarget", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty ExpandButtonPositionProperty = global::System.Windows.DependencyProperty.Register("ExpandButtonPosition", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty GlyphProperty = global::System.Windows.DependencyProperty.Register("Glyph", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty GlyphPositionProperty = global::System.Windows.DependencyProperty.Register("GlyphPosition", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty GlyphTemplateProperty = global::System.Windows.DependencyProperty.Register("GlyphTemplate", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty GlyphTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("GlyphTemplateSelector", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty HighlightOnHoverProperty = global::System.Windows.DependencyProperty.Register("HighlightOnHover", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty HighlightOnPressProperty = global::System.Windows.DependencyProperty.Register("HighlightOnPress", typeof(object), typeof(AccordionItem));
		/// <summary>
		/// ItemDisplayMode is an empty class in this stub rather than the library's enum, so this
		/// property defaults to null instead of an enum member.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ItemDisplayModeProperty = global::System.Windows.DependencyProperty.Register("ItemDisplayMode", typeof(global::DevExpress.Xpf.Accordion.ItemDisplayMode), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty PeekFormTemplateProperty = global::System.Windows.DependencyProperty.Register("PeekFormTemplate", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty PeekFormTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("PeekFormTemplateSelector", typeof(object), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty SearchTagProperty = global::System.Windows.DependencyProperty.Register("SearchTag", typeof(string), typeof(AccordionItem));
		public static readonly global::System.Windows.DependencyProperty ShowInCollapsedModeProperty = global::System.Windows.DependencyProperty.Register("ShowInCollapsedMode", typeof(bool), typeof(AccordionItem));
	}
	public partial class AccordionItemState {
	}
	public partial class AccordionItemType {
	}
	public partial class AccordionPopup : global::System.Windows.Controls.Primitives.Popup {
		public static readonly global::System.Windows.DependencyProperty ActualContentProperty = global::System.Windows.DependencyProperty.Register("ActualContent", typeof(global::System.Windows.FrameworkElement), typeof(AccordionPopup));
		public static readonly global::System.Windows.DependencyProperty DefaultWidthProperty = global::System.Windows.DependencyProperty.Register("DefaultWidth", typeof(double), typeof(AccordionPopup));
	}
	public partial class AccordionSplitter : global::System.Windows.Controls.Primitives.Thumb {
		public static readonly global::System.Windows.DependencyProperty ShowBorderProperty = global::System.Windows.DependencyProperty.Register("ShowBorder", typeof(bool), typeof(AccordionSplitter));
	}
	public partial class AccordionView : global::System.Windows.Controls.TreeView {
		public static readonly global::System.Windows.DependencyProperty AccordionProperty = global::System.Windows.DependencyProperty.Register("Accordion", typeof(object), typeof(AccordionView));
		public static readonly global::System.Windows.DependencyProperty IsSingleRootItemViewModeProperty = global::System.Windows.DependencyProperty.Register("IsSingleRootItemViewMode", typeof(bool), typeof(AccordionView));
	}
	public partial class ItemDisplayMode {
	}
}
namespace DevExpress.Xpf.Accordion.Native {
	public partial class AccordionViewExpander : global::DevExpress.Xpf.Core.DXExpander {
		public static readonly global::System.Windows.DependencyProperty ContentMinWidthProperty = global::System.Windows.DependencyProperty.Register("ContentMinWidth", typeof(double), typeof(AccordionViewExpander));
		public static readonly global::System.Windows.DependencyProperty IsContentCollapsedProperty = global::System.Windows.DependencyProperty.Register("IsContentCollapsed", typeof(bool), typeof(AccordionViewExpander));
		public static readonly global::System.Windows.DependencyProperty ItemMinWidthProperty = global::System.Windows.DependencyProperty.Register("ItemMinWidth", typeof(double), typeof(AccordionViewExpander));
	}
	public partial class AccordionVirtualizingPanel : global::System.Windows.Controls.VirtualizingStackPanel {
	}
	public partial class CollapsedAccordionVirtualizingPanel : global::System.Windows.Controls.VirtualizingStackPanel {
		public static readonly global::System.Windows.DependencyProperty ActualChildrenLengthProperty = global::System.Windows.DependencyProperty.Register("ActualChildrenLength", typeof(double), typeof(CollapsedAccordionVirtualizingPanel));
		public static readonly global::System.Windows.DependencyProperty AllowCollapseItemsProperty = global::System.Windows.DependencyProperty.Register("AllowCollapseItems", typeof(bool), typeof(CollapsedAccordionVirtualizingPanel));
		public static readonly global::System.Windows.DependencyProperty IsSingleItemVisibleProperty = global::System.Windows.DependencyProperty.Register("IsSingleItemVisible", typeof(bool), typeof(CollapsedAccordionVirtualizingPanel));
		public static readonly global::System.Windows.DependencyProperty StretchSingleChildProperty = global::System.Windows.DependencyProperty.Register("StretchSingleChild", typeof(bool), typeof(CollapsedAccordionVirtualizingPanel));
	}
}
namespace DevExpress.Xpf.Accordion.Native.TypedStyles {
	// Holds no type 015 names; the marker makes the namespace that 015 imports exist in the assembly.
	internal static class NamespaceMarker { }
}
