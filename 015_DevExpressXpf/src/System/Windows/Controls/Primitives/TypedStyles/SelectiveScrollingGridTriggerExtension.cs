/*
 * Declares a trigger extension for SelectiveScrollingGrid that adds SelectiveScrollingOrientation
 * to the inherited GridTriggerExtension members. It has a value property only, read with GetValue
 * against SelectiveScrollingGrid and written with SetValue, with no _Source form.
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
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Unlike the matching style class, it does not override GetTargetType.
	/// </summary>
	public class SelectiveScrollingGridTriggerExtension : System.Windows.Controls.TypedStyles.GridTriggerExtension {
		///<summary>
		///Gets or sets the direction that cells can scroll.
		///</summary>
		[Description("Gets or sets the direction that cells can scroll.")]
		public System.Windows.Controls.Primitives.SelectiveScrollingOrientation SelectiveScrollingOrientation { get { return GetValue<System.Windows.Controls.Primitives.SelectiveScrollingOrientation>(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty, typeof(System.Windows.Controls.Primitives.SelectiveScrollingGrid)); } set { SetValue(System.Windows.Controls.Primitives.SelectiveScrollingGrid.SelectiveScrollingOrientationProperty, value); } }
	}
}
