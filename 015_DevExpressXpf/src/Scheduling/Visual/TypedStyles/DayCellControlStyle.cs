/*
 * Retargets the cell style at DayCellControl. It extends the trigger extension with IsHourBoundary
 * and IsWorkTime, both read and written on DayCellControl's own properties; the style class adds
 * no setters.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class DayCellControlStyle : CellControlStyle {
		protected override Type GetTargetType() {
			return typeof(DayCellControl);
		}
	}

	public class DayCellControlTriggerExtension : CellControlTriggerExtension {

		/// <summary>
		/// Neither flag has a counterpart on DayCellControlStyle.
		/// </summary>
		[DXTypedStyleDescription(typeof(DayCellControl), "IsHourBoundary")]
		public bool IsHourBoundary {
			get { return GetValue<bool>(DayCellControl.IsHourBoundaryProperty, typeof(DayCellControl)); }
			set { SetValue(DayCellControl.IsHourBoundaryProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DayCellControl), "IsWorkTime")]
		public bool IsWorkTime {
			get { return GetValue<bool>(DayCellControl.IsWorkTimeProperty, typeof(DayCellControl)); }
			set { SetValue(DayCellControl.IsWorkTimeProperty, value); }
		}
	}
}
