/*
 * Connects typed styles and triggers to the axis scroll bar thumb and its resizer. The resizer
 * classes inherit from the thumb classes, so the resizer style uses the thumb's setup and the
 * resizer trigger inherits the IsDragging condition.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;
	using System.Windows.Controls.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	public class AxisScrollBarThumbStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(AxisScrollBarThumb); }

	}

	public class AxisScrollBarThumbTriggerExtension : ControlTriggerExtension {
		#region Dependency Properties

		#region IsDragging
		[DXTypedStyleDescription(typeof(AxisScrollBarThumb), "IsDragging")]
		public bool IsDragging {
			// The getter passes the thumb's IsDraggingProperty together with the thumb type, and
			// the setter stores the value against the same property. The resizer trigger inherits
			// this unchanged.
			get { return GetValue<bool>(AxisScrollBarThumb.IsDraggingProperty, typeof(AxisScrollBarThumb)); }
			set { SetValue(AxisScrollBarThumb.IsDraggingProperty, value); }
		}
		#endregion
		#endregion
	}
	public class AxisScrollBarThumbResizerStyle : AxisScrollBarThumbStyle {
		protected override Type GetTargetType() { return typeof(AxisScrollBarThumbResizer); }

	}

	public class AxisScrollBarThumbResizerTriggerExtension : AxisScrollBarThumbTriggerExtension {
	}
}
