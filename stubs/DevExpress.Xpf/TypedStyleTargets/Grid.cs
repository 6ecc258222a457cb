// Stand-in for the outside WPF controls library (Grid): the controls and types that 015's typed styles name, as plain WPF classes with the dependency-property and routed-event fields the styles read (written by a script from 015's build errors, reviewed; an assembly of its own that only 015 references, because some of these names, such as the diagram namespaces, would hide or clash with names the other WPF fragments use).
namespace DevExpress.Xpf.Grid {
	public partial class AutoFilterCondition {
	}
	public partial class CardView : global::DevExpress.Xpf.Grid.GridViewBase {
		/// <summary>
		/// Each of these is registered with no property metadata and mostly as type object, so in
		/// this stub a value defaults to null, false or zero, accepts any object and triggers
		/// nothing when set. In the library these properties have typed values, such as Thickness
		/// for CardMargin, DataTemplate for CardTemplate and Orientation for Orientation, and
		/// setting them rearranges or redraws the cards.
		/// </summary>
		public static readonly global::System.Windows.DependencyProperty ActualCardHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualCardHeaderTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty ActualCardRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualCardRowTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty ActualCardTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("ActualCardTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty AllowCardResizingProperty = global::System.Windows.DependencyProperty.Register("AllowCardResizing", typeof(bool), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardAlignmentProperty = global::System.Windows.DependencyProperty.Register("CardAlignment", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("CardHeaderTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardHeaderTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CardHeaderTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardLayoutProperty = global::System.Windows.DependencyProperty.Register("CardLayout", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardMarginProperty = global::System.Windows.DependencyProperty.Register("CardMargin", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardRowTemplateProperty = global::System.Windows.DependencyProperty.Register("CardRowTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardRowTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CardRowTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardStyleProperty = global::System.Windows.DependencyProperty.Register("CardStyle", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardTemplateProperty = global::System.Windows.DependencyProperty.Register("CardTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CardTemplateSelectorProperty = global::System.Windows.DependencyProperty.Register("CardTemplateSelector", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty CollapsedCardOrientationProperty = global::System.Windows.DependencyProperty.Register("CollapsedCardOrientation", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty FixedSizeProperty = global::System.Windows.DependencyProperty.Register("FixedSize", typeof(double), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty FocusedCardBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedCardBorderTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty FocusedCellBorderCardViewTemplateProperty = global::System.Windows.DependencyProperty.Register("FocusedCellBorderCardViewTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty IsResizingEnabledProperty = global::System.Windows.DependencyProperty.Register("IsResizingEnabled", typeof(bool), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty LeftGroupAreaIndentProperty = global::System.Windows.DependencyProperty.Register("LeftGroupAreaIndent", typeof(double), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty MaxCardCountInRowProperty = global::System.Windows.DependencyProperty.Register("MaxCardCountInRow", typeof(int), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty MinFixedSizeProperty = global::System.Windows.DependencyProperty.Register("MinFixedSize", typeof(double), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty MultiSelectModeProperty = global::System.Windows.DependencyProperty.Register("MultiSelectMode", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty OrientationProperty = global::System.Windows.DependencyProperty.Register("Orientation", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintAutoCardWidthProperty = global::System.Windows.DependencyProperty.Register("PrintAutoCardWidth", typeof(bool), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardContentTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardContentTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardHeaderTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardHeaderTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardMarginProperty = global::System.Windows.DependencyProperty.Register("PrintCardMargin", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardRowIndentTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardRowIndentTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardRowTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardRowTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintCardViewItemTemplateProperty = global::System.Windows.DependencyProperty.Register("PrintCardViewItemTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintMaximumCardColumnsProperty = global::System.Windows.DependencyProperty.Register("PrintMaximumCardColumns", typeof(int), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty PrintTotalSummarySeparatorStyleProperty = global::System.Windows.DependencyProperty.Register("PrintTotalSummarySeparatorStyle", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty ScrollModeProperty = global::System.Windows.DependencyProperty.Register("ScrollMode", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty SeparatorTemplateProperty = global::System.Windows.DependencyProperty.Register("SeparatorTemplate", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty SeparatorThicknessProperty = global::System.Windows.DependencyProperty.Register("SeparatorThickness", typeof(double), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty ShowCardExpandButtonProperty = global::System.Windows.DependencyProperty.Register("ShowCardExpandButton", typeof(bool), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty UseLightweightTemplatesProperty = global::System.Windows.DependencyProperty.Register("UseLightweightTemplates", typeof(object), typeof(CardView));
		public static readonly global::System.Windows.DependencyProperty VerticalFocusedGroupRowBorderTemplateProperty = global::System.Windows.DependencyProperty.Register("VerticalFocusedGroupRowBorderTemplate", typeof(object), typeof(CardView));
	}
	/// <summary>
	/// The second parameter is plain EventArgs in this stub, whereas the library's handler receives
	/// its own event-args class carrying the changed cell's column and its value.
	/// </summary>
	public delegate void CellValueChangedEventHandler(object sender, global::System.EventArgs e);
	public partial class ColumnFilterMode {
	}
	public partial class FixedStyle {
	}
	public delegate void FocusedColumnChangedEventHandler(object sender, global::System.EventArgs e);
	/// <summary>
	/// This stub also passes plain EventArgs here, while the library's handler receives arguments
	/// that hold the newly and previously focused rows.
	/// </summary>
	public delegate void FocusedRowChangedEventHandler(object sender, global::System.EventArgs e);
	public delegate void InitNewRowEventHandler(object sender, global::System.EventArgs e);
	public partial class NewItemRowPosition {
	}
	public partial class RowData {
	}
	/// <summary>
	/// The library's row handler gets arguments that identify the row, such as its row handle; this
	/// stub declares only plain EventArgs, so handlers written against it see no row.
	/// </summary>
	public delegate void RowEventHandler(object sender, global::System.EventArgs e);
	public partial class ShowFilterPanelMode {
	}
	public partial class TreeListColumn : global::DevExpress.Xpf.Grid.GridColumnBase {
	}
	public partial class TreeListFilterMode {
	}
	public partial class TreeListNode {
	}
}
