/*
 * Narrows AnimationElementBaseStyle to HorizontalAnimationElement by overriding GetTargetType
 * alone. AccelerateRatio and the Canvas members are inherited unchanged.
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
	public class HorizontalAnimationElementStyle : AnimationElementBaseStyle {
		/// <summary>
		/// Only the target changes: the inherited AccelerateRatio getter still passes
		/// typeof(AnimationElementBase) as the owner type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(HorizontalAnimationElement); }
	}
}
