/*
 * Supplies the typed members that a trigger uses to name DiagramImage property values. It mirrors
 * the image style, but with value accessors only: there is no _Source form, so each member carries
 * a literal value through GetValue and SetValue, keyed by the DiagramImage dependency property. It
 * also covers three properties the style does not expose: ImageTransform, PlaceholderGeometry and
 * SourceImageSize. No GetTargetType override appears here, and the class derives from the item
 * trigger extension.
 */
namespace DevExpress.Xpf.Diagram.TypedStyles {
	public class DiagramImageTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.DiagramItemTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "AllowPlaceholder")]
		public bool AllowPlaceholder { get { return GetValue<System.Boolean>(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.AllowPlaceholderProperty, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "FlipMode")]
		public DevExpress.Diagram.Core.ImageFlipMode FlipMode { get { return GetValue<DevExpress.Diagram.Core.ImageFlipMode>(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.FlipModeProperty, value); } }
		[System.ComponentModel.Category("Common")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "Image")]
		public object Image { get { return GetValue<System.Object>(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.ImageProperty, value); } }
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "StretchMode")]
		public DevExpress.Diagram.Core.StretchMode StretchMode { get { return GetValue<DevExpress.Diagram.Core.StretchMode>(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.StretchModeProperty, value); } }
		/// <summary>
		/// ImageTransform carries no Category attribute, unlike the members above it, so property
		/// grids place it in their default group.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "ImageTransform")]
		public System.Windows.Media.Transform ImageTransform { get { return GetValue<System.Windows.Media.Transform>(DevExpress.Xpf.Diagram.DiagramImage.ImageTransformProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.ImageTransformProperty, value); } }
		/// <summary>
		/// Browsable(false) hides PlaceholderGeometry from property browsers, while it stays
		/// settable from code and markup.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "PlaceholderGeometry")]
		public DevExpress.Diagram.Core.ShapeGeometry PlaceholderGeometry { get { return GetValue<DevExpress.Diagram.Core.ShapeGeometry>(DevExpress.Xpf.Diagram.DiagramImage.PlaceholderGeometryProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.PlaceholderGeometryProperty, value); } }
		/// <summary>
		/// SourceImageSize is a System.Windows.Size struct, so reading it yields a copy. Changing
		/// Width or Height on the result leaves the stored value as it was.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Diagram.DiagramImage), "SourceImageSize")]
		public System.Windows.Size SourceImageSize { get { return GetValue<System.Windows.Size>(DevExpress.Xpf.Diagram.DiagramImage.SourceImageSizeProperty, typeof(DevExpress.Xpf.Diagram.DiagramImage)); } set { SetValue(DevExpress.Xpf.Diagram.DiagramImage.SourceImageSizeProperty, value); } }
	}
}
