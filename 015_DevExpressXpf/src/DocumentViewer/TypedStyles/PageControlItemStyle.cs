/*
 * Defines typed style members for the document viewer's page item, each wrapping one
 * PageControlItem dependency property twice. One member is a typed value accessor through GetValue
 * and SetValue. The other is a _Source accessor that holds a MarkupExtension through GetSource_
 * and SetSource. Both members of a pair use the same property key, so they address the same
 * dependency property from two directions. A Diagram.Native class with the same simple name
 * derives from this style, points it at the diagram's page item type through GetTargetType, and
 * adds a Pen pair keyed by that type's own PenProperty.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class PageControlItemStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Targets DocumentViewer.PageControlItem. The Diagram.Native subclass overrides this, so
		/// this value applies only when the base class is used directly.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.PageControlItem); }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsCoverPage")]
		public bool IsCoverPage { get { return GetValue<System.Boolean>(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsCoverPage")]
		public System.Windows.Markup.MarkupExtension IsCoverPage_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty, value); } }
		/// <summary>
		/// IsSelected is another bool pair, and its _Source form follows right below.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsSelected")]
		public bool IsSelected { get { return GetValue<System.Boolean>(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsSelected")]
		public System.Windows.Markup.MarkupExtension IsSelected_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty, value); } }
		/// <summary>
		/// PageNumber is read as System.Int32. This accessor places no range on it, so zero or
		/// negative numbers pass to SetValue unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageNumber")]
		public int PageNumber { get { return GetValue<System.Int32>(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageNumber")]
		public System.Windows.Markup.MarkupExtension PageNumber_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty, value); } }
		/// <summary>
		/// PageWrapper is a reference-typed member, and this accessor does not reject null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageWrapper")]
		public DevExpress.Xpf.DocumentViewer.PageWrapper PageWrapper { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageWrapper>(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageWrapper")]
		public System.Windows.Markup.MarkupExtension PageWrapper_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty, value); } }
		/// <summary>
		/// Typed as PageControlItemPosition, so code can assign only that enum here. The markup
		/// source below can supply it instead.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "Position")]
		public DevExpress.Xpf.DocumentViewer.PageControlItemPosition Position { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageControlItemPosition>(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "Position")]
		public System.Windows.Markup.MarkupExtension Position_Source { get { return GetSource_(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty); } set { SetSource(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	/// <summary>
	/// Reuses every base member, and those accessors keep passing DocumentViewer.PageControlItem as
	/// the owner type along with its property keys. Only the reported target type changes here.
	/// </summary>
	public class PageControlItemStyle : DevExpress.Xpf.DocumentViewer.TypedStyles.PageControlItemStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Diagram.Native.PageControlItem); }
		/// <summary>
		/// Pen is the only member keyed by Diagram.Native.PageControlItem's own property, and it
		/// passes that type as the owner.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControlItem), "Pen")]
		public System.Windows.Media.Pen Pen { get { return GetValue<System.Windows.Media.Pen>(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty, typeof(DevExpress.Xpf.Diagram.Native.PageControlItem)); } set { SetValue(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty, value); } }
		/// <summary>
		/// Pen_Source lets markup, such as a binding or resource lookup, supply the Pen in place of
		/// a Pen object built in place.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControlItem), "Pen")]
		public System.Windows.Markup.MarkupExtension Pen_Source { get { return GetSource_(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty); } set { SetSource(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty, value); } }
	}
}
