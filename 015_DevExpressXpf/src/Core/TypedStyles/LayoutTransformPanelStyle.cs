/*
 * Typed style and trigger extension for LayoutTransformPanel. The style overrides GetTargetType
 * and exposes Clockwise and Orientation, each with a _Source twin that carries a MarkupExtension.
 * The trigger extension repeats the two plain values without the _Source members. Both forward to
 * the inherited GetValue/SetValue with LayoutTransformPanel's dependency properties.
 */
using System;
using DevExpress.Utils;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// Derives from PanelStyle, so the panel-level members come from there.
	/// </summary>
	public class LayoutTransformPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override Type GetTargetType() {
			return typeof(LayoutTransformPanel);
		}

		#region Properties

		#region Clockwise

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Clockwise")]
		public bool Clockwise {
			// Read as bool through the base GetValue, with the owner type passed alongside the
			// property.
			get { return GetValue<bool>(LayoutTransformPanel.ClockwiseProperty, typeof(LayoutTransformPanel)); }
			set { SetValue(LayoutTransformPanel.ClockwiseProperty, value); }
		}

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Clockwise")]
		public MarkupExtension Clockwise_Source
		{
			// Uses the same key as Clockwise; a MarkupExtension set here targets the same
			// dependency property.
			get { return GetSource_(LayoutTransformPanel.ClockwiseProperty); }
			set { SetSource(LayoutTransformPanel.ClockwiseProperty, value); }
		}

		#endregion

		#region Orientation

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Orientation")]
		public System.Windows.Controls.Orientation Orientation {
			// This Orientation belongs to LayoutTransformPanel.OrientationProperty, not
			// StackPanel's or ProgressBar's, even though the enum type is the same.
			get { return GetValue<System.Windows.Controls.Orientation>(LayoutTransformPanel.OrientationProperty, typeof(LayoutTransformPanel)); }
			set { SetValue(LayoutTransformPanel.OrientationProperty, value); }
		}

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Orientation")]
		public MarkupExtension Orientation_Source
		{
			get { return GetSource_(LayoutTransformPanel.OrientationProperty); }
			set { SetSource(LayoutTransformPanel.OrientationProperty, value); }
		}

		#endregion

		#endregion
	}
	/// <summary>
	/// Trigger counterpart built on PanelTriggerExtension, with Clockwise and Orientation as plain
	/// values only.
	/// </summary>
	public class LayoutTransformPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
		#region Properties

		#region Clockwise

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Clockwise")]
		public bool Clockwise {
			get { return GetValue<bool>(LayoutTransformPanel.ClockwiseProperty, typeof(LayoutTransformPanel)); }
			set { SetValue(LayoutTransformPanel.ClockwiseProperty, value); }
		}

		#endregion

		#region Orientation

		[DXTypedStyleDescription(typeof(LayoutTransformPanel), "Orientation")]
		public System.Windows.Controls.Orientation Orientation {
			get { return GetValue<System.Windows.Controls.Orientation>(LayoutTransformPanel.OrientationProperty, typeof(LayoutTransformPanel)); }
			set { SetValue(LayoutTransformPanel.OrientationProperty, value); }
		}

		#endregion

		#endregion
	}
}
