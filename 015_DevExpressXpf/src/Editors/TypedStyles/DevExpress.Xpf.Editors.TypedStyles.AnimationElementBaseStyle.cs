/*
 * Describes a style aimed at AnimationElementBase. It adds a typed AccelerateRatio value and its
 * MarkupExtension source to the Canvas members inherited from CanvasStyle. Both members of the
 * pair go through the inherited GetValue, SetValue, GetSource_ and SetSource, keyed by
 * AnimationElementBase.AccelerateRatioProperty.
 */
using System;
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
	public class AnimationElementBaseStyle : CanvasStyle {
		/// <summary>
		/// Overrides the Canvas target of the base style. HorizontalAnimationElementStyle and
		/// VerticalAnimationElementStyle override it again for their own types.
		/// </summary>
		protected override Type GetTargetType() { return typeof(AnimationElementBase); }
		[DXTypedStyleDescription(typeof(AnimationElementBase), "AccelerateRatio")]
		public double AccelerateRatio {
			get { return GetValue<double>(AnimationElementBase.AccelerateRatioProperty, typeof(AnimationElementBase)); }
			set { SetValue(AnimationElementBase.AccelerateRatioProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AnimationElementBase), "AccelerateRatio")]
		public MarkupExtension AccelerateRatio_Source {
			// Holds a markup extension in place of a double and is keyed by the same property as
			// AccelerateRatio above.
			get { return GetSource_(AnimationElementBase.AccelerateRatioProperty); }
			set { SetSource(AnimationElementBase.AccelerateRatioProperty, value); }
		}
	}
}
