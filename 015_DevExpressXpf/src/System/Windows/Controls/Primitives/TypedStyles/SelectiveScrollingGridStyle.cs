/*
 * Defines a typed style for SelectiveScrollingGrid on top of GridStyle, adding one setting,
 * SelectiveScrollingOrientation. The value form reads through
 * GetValue<SelectiveScrollingOrientation> with SelectiveScrollingGrid as owner and writes through
 * SetValue. The _Source form stores a MarkupExtension for the same dependency property.
 * GetTargetType names SelectiveScrollingGrid.
 */
using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class SelectiveScrollingGridStyle : System.Windows.Controls.TypedStyles.GridStyle {
		protected override System.Type GetTargetType() {
			// This is also the owner type handed to the GetValue call below.
			return typeof(System.Windows.Controls.Primitives.SelectiveScrollingGrid);
		}
		///<summary>
		///Gets or sets the direction that cells can scroll.
		///</summary>
		[Description("Gets or sets the direction that cells can scroll.")]
		public System.Windows.Controls.Primitives.SelectiveScrollingOrientation SelectiveScrollingOrientation { get { return GetValue<System.Windows.Controls.Primitives.SelectiveScrollingOrientation>(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty, typeof(System.Windows.Controls.Primitives.SelectiveScrollingGrid)); } set { SetValue(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty, value); } }
		/// <summary>
		/// Source form of SelectiveScrollingOrientation. The value form accepts only a literal enum
		/// value such as Horizontal or Both, while this member takes a binding or another extension
		/// for the same property key.
		/// </summary>
		[Description("Gets or sets the direction that cells can scroll.")]
		public MarkupExtension SelectiveScrollingOrientation_Source { get { return GetSource_(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty); } set { SetSource(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty, value); } }
	}
}
