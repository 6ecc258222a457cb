/*
 * Binds typed styles and triggers to ExpressionEditorControl: the style reports it as its target
 * type, and the trigger adds nothing to the control trigger base.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors.ExpressionEditor;
namespace DevExpress.Xpf.Editors.ExpressionEditor.TypedStyles {
	public class ExpressionEditorControlStyle : ControlStyle {
		protected override Type GetTargetType() {
			return typeof(ExpressionEditorControl);
		}
	}
	public class ExpressionEditorControlTriggerExtension : ControlTriggerExtension {
	}
}
