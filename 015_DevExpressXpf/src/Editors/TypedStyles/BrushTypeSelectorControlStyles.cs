/*
 * Wraps BrushTypeSelectorControl's BrushType property for typed styles and triggers. The style
 * reads the value with GetValue against the control's type and writes either a literal through
 * SetValue or a markup extension through SetSource, both on BrushTypeProperty. The trigger keeps
 * only the literal form.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles{
	public class BrushTypeSelectorControlStyle : ControlStyle {
		/// <summary>
		/// Returns the selector control as the target, matching the owner type that every member in
		/// both classes passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(BrushTypeSelectorControl);
		}
		[DXTypedStyleDescription(typeof(BrushTypeSelectorControl), nameof(BrushTypeSelectorControl.BrushType))]
		public BrushType BrushType { get { return GetValue<BrushType>(BrushTypeSelectorControl.BrushTypeProperty, typeof(BrushTypeSelectorControl)); } set { SetValue(BrushTypeSelectorControl.BrushTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushTypeSelectorControl), nameof(BrushTypeSelectorControl.BrushType))]
		public MarkupExtension BrushType_Source { get { return GetSource_(BrushTypeSelectorControl.BrushTypeProperty); } set { SetSource(BrushTypeSelectorControl.BrushTypeProperty, value); } }
	}
	public class BrushTypeSelectorControlTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(BrushTypeSelectorControl), nameof(BrushTypeSelectorControl.BrushType))]
		public BrushType BrushType { get { return GetValue<BrushType>(BrushTypeSelectorControl.BrushTypeProperty, typeof(BrushTypeSelectorControl)); } set { SetValue(BrushTypeSelectorControl.BrushTypeProperty, value); } }
	}
}
