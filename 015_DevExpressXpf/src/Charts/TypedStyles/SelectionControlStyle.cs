/*
 * Typed styles and triggers for the chart selection controls. SelectionControlStyle exposes
 * IsHighlighted and IsSelected as typed wrappers over the control's dependency properties. Its
 * subclasses retarget it at SelectionPresentation and SelectionGeometryControl, and the geometry
 * variant adds a Geometry property that holds a List<Rect>. The trigger extensions follow the same
 * inheritance but omit the _Source twins. None of the properties here carry a Category attribute.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Derives from the WPF Control typed style, so the wrappers that Control provides come with
	/// it.
	/// </summary>
	public class SelectionControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() { return typeof(SelectionControl); }
		[DXTypedStyleDescription(typeof(SelectionControl), "IsHighlighted")]
		public bool IsHighlighted {
			get { return this.GetValue<bool>(SelectionControl.IsHighlightedProperty, typeof(SelectionControl)); }
			set { SetValue(SelectionControl.IsHighlightedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionControl), "IsHighlighted")]
		public MarkupExtension IsHighlighted_Source {
			get { return GetSource_(SelectionControl.IsHighlightedProperty); }
			set { SetSource(SelectionControl.IsHighlightedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionControl), "IsSelected")]
		public bool IsSelected {
			get { return this.GetValue<bool>(SelectionControl.IsSelectedProperty, typeof(SelectionControl)); }
			set { SetValue(SelectionControl.IsSelectedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionControl), "IsSelected")]
		public MarkupExtension IsSelected_Source {
			get { return GetSource_(SelectionControl.IsSelectedProperty); }
			set { SetSource(SelectionControl.IsSelectedProperty, value); }
		}
	}
	/// <summary>
	/// Trigger side of the selection control, with the same two flags keyed on the same fields.
	/// </summary>
	public class SelectionControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(SelectionControl), "IsHighlighted")]
		public bool IsHighlighted {
			get { return this.GetValue<bool>(SelectionControl.IsHighlightedProperty, typeof(SelectionControl)); }
			set { SetValue(SelectionControl.IsHighlightedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionControl), "IsSelected")]
		public bool IsSelected {
			get { return this.GetValue<bool>(SelectionControl.IsSelectedProperty, typeof(SelectionControl)); }
			set { SetValue(SelectionControl.IsSelectedProperty, value); }
		}
	}
	/// <summary>
	/// Adds no properties. The override alone makes the inherited IsHighlighted and IsSelected
	/// setters target SelectionPresentation.
	/// </summary>
	public class SelectionPresentationStyle : SelectionControlStyle {
		protected override Type GetTargetType() { return typeof(SelectionPresentation); }
	}
	public class SelectionPresentationTriggerExtension : SelectionControlTriggerExtension {
	}
	public class SelectionGeometryControlStyle : SelectionControlStyle {
		protected override Type GetTargetType() { return typeof(SelectionGeometryControl); }
		[DXTypedStyleDescription(typeof(SelectionGeometryControl), "Geometry")]
		public List<Rect> Geometry {
			get { return this.GetValue<List<Rect>>(SelectionGeometryControl.GeometryProperty, typeof(SelectionGeometryControl)); }
			set { SetValue(SelectionGeometryControl.GeometryProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SelectionGeometryControl), "Geometry")]
		public MarkupExtension Geometry_Source {
			get { return GetSource_(SelectionGeometryControl.GeometryProperty); }
			set { SetSource(SelectionGeometryControl.GeometryProperty, value); }
		}
	}
	/// <summary>
	/// Inherits IsHighlighted and IsSelected from the selection-control trigger and adds Geometry.
	/// </summary>
	public class SelectionGeometryControlTriggerExtension : SelectionControlTriggerExtension {
		[DXTypedStyleDescription(typeof(SelectionGeometryControl), "Geometry")]
		public List<Rect> Geometry {
			get { return this.GetValue<List<Rect>>(SelectionGeometryControl.GeometryProperty, typeof(SelectionGeometryControl)); }
			set { SetValue(SelectionGeometryControl.GeometryProperty, value); }
		}
	}
}
