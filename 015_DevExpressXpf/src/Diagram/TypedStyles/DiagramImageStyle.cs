/*
 * Exposes the DiagramImage dependency properties as strongly typed members of a style object, so a
 * style can set them without naming the dependency property keys directly. Each property comes in
 * two forms that share one key. The typed value accessor reads through GetValue and writes through
 * SetValue. The _Source accessor stores a MarkupExtension through GetSource_ and SetSource in
 * place of a literal value. GetTargetType ties the style to DiagramImage, on top of the members
 * inherited from the item style it derives from.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
	public class DiagramImageStyle : DevExpress.Xpf.Diagram.TypedStyles.DiagramItemStyle {
		/// <summary>
		/// Overrides the base target type so the inherited DiagramItemStyle members apply to
		/// DiagramImage. A subclass aimed at another control must override this again, as the
		/// Diagram.Native classes further on do.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Diagram.DiagramImage); }
		/// <summary>
		/// Category only groups the member in property grids. It has no effect on how the value is
		/// read or written.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "AllowPlaceholder")]
		public bool AllowPlaceholder { get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty, value); } }
		/// <summary>
		/// Pairs with AllowPlaceholder: both members read and write AllowPlaceholderProperty, so a
		/// literal set there and a markup source set here address the same dependency property.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "AllowPlaceholder")]
		public System.Windows.Markup.MarkupExtension AllowPlaceholder_Source { get { return GetSource_(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty); } set { SetSource(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "FlipMode")]
		public DevExpress.Diagram.Core.ImageFlipMode FlipMode { get { return GetValue<DevExpress.Diagram.Core.ImageFlipMode>(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "FlipMode")]
		public System.Windows.Markup.MarkupExtension FlipMode_Source { get { return GetSource_(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty); } set { SetSource(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty, value); } }
		/// <summary>
		/// Image is typed as object, so the compiler accepts any value for it and reads come back
		/// as object through GetValue&lt;System.Object&gt;. Callers must cast the result
		/// themselves.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "Image")]
		public object Image { get { return GetValue<System.Object>(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty, value); } }
		/// <summary>
		/// The _Source form for Image lets a binding or resource lookup supply the image instead of
		/// a fixed object.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "Image")]
		public System.Windows.Markup.MarkupExtension Image_Source { get { return GetSource_(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty); } set { SetSource(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty, value); } }
		/// <summary>
		/// StretchMode is typed as its enum, so code can assign only values of that enum here.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "StretchMode")]
		public DevExpress.Diagram.Core.StretchMode StretchMode { get { return GetValue<DevExpress.Diagram.Core.StretchMode>(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty, value); } }
		/// <summary>
		/// Shares StretchModeProperty with the StretchMode member above, holding a MarkupExtension
		/// rather than an enum value.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "StretchMode")]
		public System.Windows.Markup.MarkupExtension StretchMode_Source { get { return GetSource_(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty); } set { SetSource(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty, value); } }
	}
}
