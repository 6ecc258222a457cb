/*
 * Typed style and trigger for PieTotalLabel. Each property forwards to one of the label's
 * dependency properties through GetValue<T> and SetValue. The style also adds _Source twins that
 * hand a MarkupExtension to GetSource_ and SetSource for the same property. The two classes do not
 * expose the same set: the trigger extension also offers ActualContent and DonutHoleDiameter,
 * which the style lacks, so those two can only be written through the trigger extension.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class PieTotalLabelStyle : ChartElementStyle {
		protected override Type GetTargetType() { return typeof(PieTotalLabel); }
		[DXTypedStyleDescription(typeof(PieTotalLabel), "Content")]
		[System.ComponentModel.Category("Common")]
		public object Content {
			get { return this.GetValue<object>(PieTotalLabel.ContentProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "Content")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension Content_Source {
			get { return GetSource_(PieTotalLabel.ContentProperty); }
			set { SetSource(PieTotalLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public DataTemplate ContentTemplate {
			get { return this.GetValue<DataTemplate>(PieTotalLabel.ContentTemplateProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension ContentTemplate_Source {
			get { return GetSource_(PieTotalLabel.ContentTemplateProperty); }
			set { SetSource(PieTotalLabel.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Common")]
		public string TextPattern {
			get { return this.GetValue<string>(PieTotalLabel.TextPatternProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.TextPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension TextPattern_Source {
			get { return GetSource_(PieTotalLabel.TextPatternProperty); }
			set { SetSource(PieTotalLabel.TextPatternProperty, value); }
		}
	}
	public class PieTotalLabelTriggerExtension : ChartElementTriggerExtension {
		[DXTypedStyleDescription(typeof(PieTotalLabel), "Content")]
		[System.ComponentModel.Category("Common")]
		public object Content {
			get { return this.GetValue<object>(PieTotalLabel.ContentProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.ContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "ContentTemplate")]
		[System.ComponentModel.Category("Presentation")]
		public DataTemplate ContentTemplate {
			get { return this.GetValue<DataTemplate>(PieTotalLabel.ContentTemplateProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.ContentTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Common")]
		public string TextPattern {
			get { return this.GetValue<string>(PieTotalLabel.TextPatternProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.TextPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "ActualContent")]
		[System.ComponentModel.Category("Common")]
		public object ActualContent {
			get { return this.GetValue<object>(PieTotalLabel.ActualContentProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.ActualContentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PieTotalLabel), "DonutHoleDiameter")]
		[System.ComponentModel.Category("Common")]
		public double DonutHoleDiameter {
			get { return this.GetValue<double>(PieTotalLabel.DonutHoleDiameterProperty, typeof(PieTotalLabel)); }
			set { SetValue(PieTotalLabel.DonutHoleDiameterProperty, value); }
		}
	}
}
