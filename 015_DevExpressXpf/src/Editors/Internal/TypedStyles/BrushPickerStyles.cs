/*
 * Maps three BrushPicker dependency properties, Brush, BrushType and EditMode, onto typed members
 * of a style and a trigger. Each style getter calls GetValue with the dependency property and
 * BrushPicker as owner, and each setter calls SetValue. A _Source twin sends a markup extension to
 * the same property through SetSource. The trigger class repeats the three value members without
 * any _Source twins.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Editors;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Internal.TypedStyles{
	public class BrushPickerStyle : ControlStyle {
		/// <summary>
		/// Returns BrushPicker as the style's target type, the same owner type that every member
		/// below passes to GetValue.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(BrushPicker);
		}
		/// <summary>
		/// Typed object to match the GetValue&lt;object&gt; call. This wrapper does no conversion
		/// to a media Brush, so whatever value is assigned reaches SetValue as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.Brush))]
		public object Brush { get { return GetValue<object>(BrushPicker.BrushProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.BrushProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.Brush))]
		public MarkupExtension Brush_Source { get { return GetSource_(BrushPicker.BrushProperty); } set { SetSource(BrushPicker.BrushProperty, value); } }
		/// <summary>
		/// BrushType and EditMode are written fully qualified with DevExpress.Xpf.Editors because
		/// this class lives in the Internal.TypedStyles namespace.
		/// </summary>
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.BrushType))]
		public DevExpress.Xpf.Editors.BrushType BrushType { get { return GetValue<DevExpress.Xpf.Editors.BrushType>(BrushPicker.BrushTypeProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.BrushTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.BrushType))]
		public MarkupExtension BrushType_Source { get { return GetSource_(BrushPicker.BrushTypeProperty); } set { SetSource(BrushPicker.BrushTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.EditMode))]
		public DevExpress.Xpf.Editors.EditMode EditMode { get { return GetValue<DevExpress.Xpf.Editors.EditMode>(BrushPicker.EditModeProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.EditModeProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.EditMode))]
		public MarkupExtension EditMode_Source { get { return GetSource_(BrushPicker.EditModeProperty); } set { SetSource(BrushPicker.EditModeProperty, value); } }
	}
	/// <summary>
	/// Declares only the three typed value members, so a condition on the picker is given as a
	/// literal value and never as a markup extension.
	/// </summary>
	public class BrushPickerTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.Brush))]
		public object Brush { get { return GetValue<object>(BrushPicker.BrushProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.BrushProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.BrushType))]
		public DevExpress.Xpf.Editors.BrushType BrushType { get { return GetValue<DevExpress.Xpf.Editors.BrushType>(BrushPicker.BrushTypeProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.BrushTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(BrushPicker), nameof(BrushPicker.EditMode))]
		public DevExpress.Xpf.Editors.EditMode EditMode { get { return GetValue<DevExpress.Xpf.Editors.EditMode>(BrushPicker.EditModeProperty, typeof(BrushPicker)); } set { SetValue(BrushPicker.EditModeProperty, value); } }
	}
}
