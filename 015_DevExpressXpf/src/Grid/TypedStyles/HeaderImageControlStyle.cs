/*
 * Typed style targeting HeaderImageControl that adds two of its dependency properties, Image and
 * ImageStyle, on top of ContentControlStyle. Each property gets two wrappers on the same
 * identifier. The plain wrapper reads and writes a typed value through GetValue and SetValue. The
 * _Source wrapper reads and writes a MarkupExtension through GetSource_ and SetSource.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class HeaderImageControlStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(HeaderImageControl);
		}
		/// <summary>
		/// This wrapper and Image_Source both write HeaderImageControl.ImageProperty. The
		/// description attribute gives the same "Image" key for both.
		/// </summary>
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"Image")]
		public ImageSource Image { get { return GetValue<ImageSource>(HeaderImageControl.ImageProperty, typeof(HeaderImageControl)); } set { SetValue(HeaderImageControl.ImageProperty, value); } }
		/// <summary>
		/// This is the MarkupExtension form of Image: it stores an expression object rather than an
		/// ImageSource, via SetSource on the same identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"Image")]
		public MarkupExtension Image_Source { get { return GetSource_(HeaderImageControl.ImageProperty); } set { SetSource(HeaderImageControl.ImageProperty, value); } }
		/// <summary>
		/// ImageStyle follows the same typed-plus-_Source pairing as Image, keyed to
		/// ImageStyleProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"ImageStyle")]
		public Style ImageStyle { get { return GetValue<Style>(HeaderImageControl.ImageStyleProperty, typeof(HeaderImageControl)); } set { SetValue(HeaderImageControl.ImageStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(HeaderImageControl), @"ImageStyle")]
		public MarkupExtension ImageStyle_Source { get { return GetSource_(HeaderImageControl.ImageStyleProperty); } set { SetSource(HeaderImageControl.ImageStyleProperty, value); } }
	}
}
