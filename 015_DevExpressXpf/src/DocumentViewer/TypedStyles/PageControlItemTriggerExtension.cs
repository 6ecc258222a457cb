/*
 * Exposes PageControlItem properties as typed trigger members using value accessors only, so a
 * trigger names a literal value per property through GetValue and SetValue rather than a markup
 * source. The members match the page item style's value members one for one. A Diagram.Native
 * subclass with the same simple name inherits them and adds Pen, keyed by the diagram page item's
 * own PenProperty with that type as owner.
 */
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	public class PageControlItemTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// These members carry no Category attribute, unlike the diagram image members, so property
		/// grids place them in their default group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsCoverPage")]
		public bool IsCoverPage { get { return GetValue<System.Boolean>(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.IsCoverPageProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "IsSelected")]
		public bool IsSelected { get { return GetValue<System.Boolean>(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.IsSelectedProperty, value); } }
		/// <summary>
		/// This int member does not filter out zero or negative values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageNumber")]
		public int PageNumber { get { return GetValue<System.Int32>(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PageNumberProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "PageWrapper")]
		public DevExpress.Xpf.DocumentViewer.PageWrapper PageWrapper { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageWrapper>(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PageWrapperProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.DocumentViewer.PageControlItem), "Position")]
		public DevExpress.Xpf.DocumentViewer.PageControlItemPosition Position { get { return GetValue<DevExpress.Xpf.DocumentViewer.PageControlItemPosition>(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty, typeof(DevExpress.Xpf.DocumentViewer.PageControlItem)); } set { SetValue(DevExpress.Xpf.DocumentViewer.PageControlItem.PositionProperty, value); } }
	}
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
	/// <summary>
	/// The fully qualified base is needed because the simple name repeats. Like its base, this
	/// class has no GetTargetType override.
	/// </summary>
	public class PageControlItemTriggerExtension : DevExpress.Xpf.DocumentViewer.TypedStyles.PageControlItemTriggerExtension {
		/// <summary>
		/// Adds Pen with the Diagram.Native page item as owner type, while the inherited members
		/// keep the DocumentViewer owner.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.Native.PageControlItem), "Pen")]
		public System.Windows.Media.Pen Pen { get { return GetValue<System.Windows.Media.Pen>(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty, typeof(DevExpress.Xpf.Diagram.Native.PageControlItem)); } set { SetValue(DevExpress.Xpf.Diagram.Native.PageControlItem.PenProperty, value); } }
	}
}
