/*
 * Typed style and trigger wrappers for ChartAnimationRecord, whose members read and write the
 * record's dependency properties through the base GetValue and SetValue, keyed by
 * ChartAnimationRecord.ProgressProperty and AnimationsProperty. The style offers Progress as a
 * double plus a MarkupExtension source for it. The trigger offers Progress and the Animations
 * collection.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class ChartAnimationRecordStyle : ChartElementStyle {
		protected override Type GetTargetType() {
			return typeof(ChartAnimationRecord);
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartAnimationRecord), "Progress")]
		public double Progress { 
			get { return GetValue<double>(ChartAnimationRecord.ProgressProperty, typeof(ChartAnimationRecord));}
			set { SetValue(ChartAnimationRecord.ProgressProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartAnimationRecord), "Progress")]
		public MarkupExtension Progress_Source {
			get { return GetSource_(ChartAnimationRecord.ProgressProperty);}
			set { SetSource(ChartAnimationRecord.ProgressProperty, value); }
		}
	}
	
	public class ChartAnimationRecordTriggerExtension : ChartElementTriggerExtension {

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartAnimationRecord), "Progress")]
		public double Progress { 
			get { return GetValue<double>(ChartAnimationRecord.ProgressProperty, typeof(ChartAnimationRecord));}
			set { SetValue(ChartAnimationRecord.ProgressProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartAnimationRecord), "Animations")]
		public ChartAnimationCollection Animations { 
			get { return GetValue<ChartAnimationCollection>(ChartAnimationRecord.AnimationsProperty, typeof(ChartAnimationRecord));}
			set { SetValue(ChartAnimationRecord.AnimationsProperty, value); }
		}
	}
}
