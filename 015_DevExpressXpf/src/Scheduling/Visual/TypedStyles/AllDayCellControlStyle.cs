/*
 * Narrows the cell style and trigger types to AllDayCellControl; both inherit every property of
 * the cell base classes unchanged.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class AllDayCellControlStyle : CellControlStyle {
		protected override Type GetTargetType() {
			return typeof(AllDayCellControl);
		}
	}

	public class AllDayCellControlTriggerExtension : CellControlTriggerExtension {
	}
}
