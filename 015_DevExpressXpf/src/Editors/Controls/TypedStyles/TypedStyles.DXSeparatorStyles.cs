/*
 * Exposes DXSeparator's Orientation dependency property as typed members of a style class built on
 * the framework SeparatorStyle. A style can give the orientation either as a plain enum value or
 * through a markup extension.
 */
using DevExpress.Xpf.Editors.Controls;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows.Controls;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.Controls.TypedStyles {
	public class DXSeparatorStyle : System.Windows.Controls.TypedStyles.SeparatorStyle {
		protected override Type GetTargetType() { return typeof(DXSeparator); }
		[DXTypedStyleDescription(typeof(DXSeparator), "Orientation")]
		public Orientation Orientation {
			get { return GetValue<Orientation>(DXSeparator.OrientationProperty, typeof(DXSeparator)); }
			set { SetValue(DXSeparator.OrientationProperty, value); }
		}
		/// <summary>
		/// Keyed by the same OrientationProperty as the plain member above, but SetSource stores a
		/// MarkupExtension in place of a literal Orientation value.
		/// </summary>
		[DXTypedStyleDescription(typeof(DXSeparator), "Orientation")]
		public MarkupExtension Orientation_Source {
			get { return GetSource_(DXSeparator.OrientationProperty); }
			set { SetSource(DXSeparator.OrientationProperty, value); }
		}
	}
}
