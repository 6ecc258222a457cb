/*
 * Retargets the cell style at TimelineCellControl. The trigger extension adds IsWorkTime, read and
 * written on TimelineCellControl's own property rather than on the DayCellControl property of the
 * same name.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class TimelineCellControlStyle : CellControlStyle {
		protected override Type GetTargetType() {
			return typeof(TimelineCellControl);
		}
	}

	public class TimelineCellControlTriggerExtension : CellControlTriggerExtension {
		[DXTypedStyleDescription(typeof(TimelineCellControl), "IsWorkTime")]
		public bool IsWorkTime {
			get { return GetValue<bool>(TimelineCellControl.IsWorkTimeProperty, typeof(TimelineCellControl)); }
			set { SetValue(TimelineCellControl.IsWorkTimeProperty, value); }
		}
	}
}
