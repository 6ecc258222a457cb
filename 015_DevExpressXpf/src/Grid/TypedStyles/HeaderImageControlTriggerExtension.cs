/*
 * Typed wrappers for the Image and ImageStyle dependency properties of HeaderImageControl, layered
 * on ContentControlTriggerExtension. Getters call GetValue<T> with the identifier and owner type,
 * and setters call SetValue. Unlike HeaderImageControlStyle, this class offers only the typed
 * form, with no MarkupExtension _Source wrappers.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class HeaderImageControlTriggerExtension : ContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"Image")]
		public ImageSource Image { get { return GetValue<ImageSource>(HeaderImageControl.ImageProperty, typeof(HeaderImageControl)); } set { SetValue(HeaderImageControl.ImageProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"ImageStyle")]
		public Style ImageStyle { get { return GetValue<Style>(HeaderImageControl.ImageStyleProperty, typeof(HeaderImageControl)); } set { SetValue(HeaderImageControl.ImageStyleProperty, value); } }
	}
}
