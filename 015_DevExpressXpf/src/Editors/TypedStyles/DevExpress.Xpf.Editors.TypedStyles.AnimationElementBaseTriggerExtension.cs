/*
 * Adds a typed AccelerateRatio member for AnimationElementBase to the Canvas members inherited
 * from CanvasTriggerExtension. The getter passes the property and owner type to GetValue, and the
 * setter forwards the double to SetValue.
 */
using System.Windows;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors.Native;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.Editors.Data;
using DevExpress.Xpf.Editors.Data.Native;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.Validation.Native;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Popups;
using DevExpress.Xpf.Editors.Validation;
using System.Windows.Media.Effects;
using System.Windows.Media.Animation;
using DevExpress.Xpf.Editors.ExpressionEditor;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Editors.Flyout.Native;
using DevExpress.Xpf.Editors.Settings.Native;
namespace DevExpress.Xpf.Editors.TypedStyles {
	/// <summary>
	/// Like the other trigger extensions, it has no _Source member. It serves as the base for the
	/// horizontal and vertical trigger extensions.
	/// </summary>
	public class AnimationElementBaseTriggerExtension : CanvasTriggerExtension {
		[DXTypedStyleDescription(typeof(AnimationElementBase), "AccelerateRatio")]
		public double AccelerateRatio {
			get { return GetValue<double>(AnimationElementBase.AccelerateRatioProperty, typeof(AnimationElementBase)); }
			set { SetValue(AnimationElementBase.AccelerateRatioProperty, value); }
		}
	}
}
