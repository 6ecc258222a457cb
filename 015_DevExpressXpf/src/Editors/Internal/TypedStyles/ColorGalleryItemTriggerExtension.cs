/*
 * Exposes two ColorGalleryItem dependency properties, Color and HideBorderSide, as typed members
 * of a gallery-item trigger extension. Each getter reads through GetValue with the item's key and
 * owner type, and each setter casts its value to object and hands it to SetValue.
 */
namespace DevExpress.Xpf.Editors.Internal.TypedStyles {
	public class ColorGalleryItemTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.GalleryItemTriggerExtension {
		/// <summary>
		/// The attribute pairs ColorGalleryItem with the property text Color, the same key that the
		/// getter and setter below use.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorGalleryItem), "Color")]
		public System.Windows.Media.Color Color { get { return GetValue<System.Windows.Media.Color>(DevExpress.Xpf.Editors.Internal.ColorGalleryItem.ColorProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorGalleryItem)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorGalleryItem.ColorProperty, (object)value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Internal.ColorGalleryItem), "HideBorderSide")]
		public DevExpress.Xpf.Bars.HideBorderSide HideBorderSide { get { return GetValue<DevExpress.Xpf.Bars.HideBorderSide>(DevExpress.Xpf.Editors.Internal.ColorGalleryItem.HideBorderSideProperty, typeof(DevExpress.Xpf.Editors.Internal.ColorGalleryItem)); } set { SetValue(DevExpress.Xpf.Editors.Internal.ColorGalleryItem.HideBorderSideProperty, (object)value); } }
	}
}
