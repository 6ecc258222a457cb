/*
 * Typed style for ChartTextElement with two settings, ElementTemplate and Visible, each backed by
 * the matching ChartTextElement dependency property. Getters pass the property and the target type
 * to the inherited GetValue, and setters hand the value to SetValue. Each _Source twin stores a
 * markup extension for the same property through SetSource. The trigger extension mirrors both
 * value properties without the _Source forms.
 */
using System;

using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ChartTextElementStyle : ChartElementStyle {
		/// <summary>
		/// Returns ChartTextElement in place of the base style's target type; IndicatorLabelStyle
		/// overrides this again with IndicatorLabel.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(ChartTextElement);
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "ElementTemplate")]
		public DataTemplate ElementTemplate {
			get { return GetValue<DataTemplate>(ChartTextElement.ElementTemplateProperty, typeof(ChartTextElement)); }
			set { SetValue(ChartTextElement.ElementTemplateProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "ElementTemplate")]
		public MarkupExtension ElementTemplate_Source {
			get { return GetSource_(ChartTextElement.ElementTemplateProperty); }
			set { SetSource(ChartTextElement.ElementTemplateProperty, value); }
		}
		/// <summary>
		/// The Category attribute files Visible under Behavior while ElementTemplate sits under
		/// Presentation, so property grids group them apart.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "Visible")]
		public bool Visible {
			get { return GetValue<bool>(ChartTextElement.VisibleProperty, typeof(ChartTextElement)); }
			set { SetValue(ChartTextElement.VisibleProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "Visible")]
		public MarkupExtension Visible_Source {
			get { return GetSource_(ChartTextElement.VisibleProperty); }
			set { SetSource(ChartTextElement.VisibleProperty, value); }
		}
	}
	/// <summary>
	/// IndicatorLabelTriggerExtension inherits from this class, so both properties below are
	/// available there as well.
	/// </summary>
	public class ChartTextElementTriggerExtension : ChartElementTriggerExtension {
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "ElementTemplate")]
		public DataTemplate ElementTemplate {
			get { return GetValue<DataTemplate>(ChartTextElement.ElementTemplateProperty, typeof(ChartTextElement)); }
			set { SetValue(ChartTextElement.ElementTemplateProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartTextElement), "Visible")]
		public bool Visible {
			get { return GetValue<bool>(ChartTextElement.VisibleProperty, typeof(ChartTextElement)); }
			set { SetValue(ChartTextElement.VisibleProperty, value); }
		}
	}
}
