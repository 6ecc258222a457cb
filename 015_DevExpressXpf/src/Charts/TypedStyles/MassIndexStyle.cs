/*
 * Typed style for MassIndex with two integer settings, MovingAveragePointsCount and
 * SumPointsCount, each tied to its own MassIndex dependency property. Getters read through the
 * inherited GetValue with MassIndex as owner type, and setters write through SetValue. The _Source
 * twins send markup extensions to the same properties through SetSource. Because the counts use
 * separate properties, a style can set SumPointsCount without touching MovingAveragePointsCount.
 */
using System;

using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Utils;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Unlike the other SeparatePaneIndicatorWithPointsStyle subclasses in these files, this one
	/// declares no PointsCount property of its own.
	/// </summary>
	public class MassIndexStyle : SeparatePaneIndicatorWithPointsStyle {
		protected override System.Type GetTargetType() {
			return typeof(MassIndex);
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "MovingAveragePointsCount")]
		public int MovingAveragePointsCount {
			get { return GetValue<int>(MassIndex.MovingAveragePointsCountProperty, typeof(MassIndex)); }
			set { SetValue(MassIndex.MovingAveragePointsCountProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "MovingAveragePointsCount")]
		public MarkupExtension MovingAveragePointsCount_Source {
			get { return GetSource_(MassIndex.MovingAveragePointsCountProperty); }
			set { SetSource(MassIndex.MovingAveragePointsCountProperty, value); ; }
		}
		/// <summary>
		/// Second count setting, kept apart from MovingAveragePointsCount through
		/// MassIndex.SumPointsCountProperty.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "SumPointsCount")]
		public int SumPointsCount {
			get { return GetValue<int>(MassIndex.SumPointsCountProperty, typeof(MassIndex)); }
			set { SetValue(MassIndex.SumPointsCountProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "SumPointsCount")]
		public MarkupExtension SumPointsCount_Source {
			get { return GetSource_(MassIndex.SumPointsCountProperty); }
			set { SetSource(MassIndex.SumPointsCountProperty, value); ; }
		}
	}
	/// <summary>
	/// Trigger extension that mirrors both counts without their _Source forms.
	/// </summary>
	public class MassIndexTriggerExtension : SeparatePaneIndicatorWithPointsTriggerExtension {
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "MovingAveragePointsCount")]
		public int MovingAveragePointsCount {
			get { return GetValue<int>(MassIndex.MovingAveragePointsCountProperty, typeof(MassIndex)); }
			set { SetValue(MassIndex.MovingAveragePointsCountProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(MassIndex), "SumPointsCount")]
		public int SumPointsCount {
			get { return GetValue<int>(MassIndex.SumPointsCountProperty, typeof(MassIndex)); }
			set { SetValue(MassIndex.SumPointsCountProperty, value); }
		}
	}
}
