/*
 * Points the typed FastTextBlock style at MonthCellDatePresenter; the style and its trigger
 * extension add no properties of their own.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class MonthCellDatePresenterStyle : FastTextBlockStyle {
		protected override Type GetTargetType() {
			return typeof(MonthCellDatePresenter);
		}
	}

	public class MonthCellDatePresenterTriggerExtension : FastTextBlockTriggerExtension {
	}
}
