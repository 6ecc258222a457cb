/*
 * Typed style and trigger classes for custom chart model controls, so a style or trigger can set
 * the control's dependency properties through ordinary CLR properties. Each style class names its
 * control through GetTargetType, and the candlestick style narrows the custom base to
 * CustomCandleStickModelControl. Every typed property sends its getter and setter to the base
 * GetValue and SetValue, keyed by the control's dependency property. Each _Source twin stores a
 * MarkupExtension for that same property through GetSource_ and SetSource. The trigger extension
 * mirrors only the plain value properties and has no _Source members.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class CustomModelControlStyle : ModelControlStyle
	{
		/// <summary>
		/// Overrides the inherited target so that this style is bound to CustomModelControl;
		/// subclasses override it again to name their own control type.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(CustomModelControl);
		}
	}
	/// <summary>
	/// Adds no members; it gives the custom control family a trigger base of its own, which the
	/// candlestick trigger extension derives from.
	/// </summary>
	public class CustomModelControlTriggerExtension : ModelControlTriggerExtension
	{
	}
	public class CustomCandleStickModelControlStyle : CustomModelControlStyle
	{
		/// <summary>
		/// Returns the candlestick control, which replaces the CustomModelControl target inherited
		/// from the parent style rather than adding to it.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(CustomCandleStickModelControl);
		}
		/// <summary>
		/// The getter gives GetValue both the dependency property and its owning control type, and
		/// the setter does no checking of its own, so any value, null included, goes straight to
		/// SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "BottomStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate BottomStickTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.BottomStickTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.BottomStickTemplateProperty, value); }
		}
		/// <summary>
		/// Writes the same BottomStickTemplateProperty key as BottomStickTemplate, but as a markup
		/// extension such as a resource reference rather than a fixed template object.
		/// </summary>
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "BottomStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension BottomStickTemplate_Source
		{
			get { return GetSource_(CustomCandleStickModelControl.BottomStickTemplateProperty); }
			set { SetSource(CustomCandleStickModelControl.BottomStickTemplateProperty, value); }
		}
		/// <summary>
		/// Follows the same pattern as BottomStickTemplate, keyed by CandleTemplateProperty, with a
		/// _Source twin below it.
		/// </summary>
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "CandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate CandleTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.CandleTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.CandleTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "CandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension CandleTemplate_Source
		{
			get { return GetSource_(CustomCandleStickModelControl.CandleTemplateProperty); }
			set { SetSource(CustomCandleStickModelControl.CandleTemplateProperty, value); }
		}
		/// <summary>
		/// Keyed by InvertedCandleTemplateProperty, a property separate from CandleTemplate, so the
		/// two templates are set independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "InvertedCandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate InvertedCandleTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.InvertedCandleTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.InvertedCandleTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "InvertedCandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension InvertedCandleTemplate_Source
		{
			get { return GetSource_(CustomCandleStickModelControl.InvertedCandleTemplateProperty); }
			set { SetSource(CustomCandleStickModelControl.InvertedCandleTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "TopStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate TopStickTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.TopStickTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.TopStickTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "TopStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public MarkupExtension TopStickTemplate_Source
		{
			get { return GetSource_(CustomCandleStickModelControl.TopStickTemplateProperty); }
			set { SetSource(CustomCandleStickModelControl.TopStickTemplateProperty, value); }
		}
	}
	/// <summary>
	/// Derives from the empty custom trigger base and repeats the four template properties with the
	/// same dependency property keys as the style, so trigger setters and style setters address the
	/// same control properties.
	/// </summary>
	public class CustomCandleStickModelControlTriggerExtension : CustomModelControlTriggerExtension
	{
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "BottomStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate BottomStickTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.BottomStickTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.BottomStickTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "CandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate CandleTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.CandleTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.CandleTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "InvertedCandleTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate InvertedCandleTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.InvertedCandleTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.InvertedCandleTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CustomCandleStickModelControl), "TopStickTemplate")]
		[System.ComponentModel.Category("Common")]
		public DataTemplate TopStickTemplate
		{
			get { return GetValue<DataTemplate>(CustomCandleStickModelControl.TopStickTemplateProperty, typeof(CustomCandleStickModelControl)); }
			set { SetValue(CustomCandleStickModelControl.TopStickTemplateProperty, value); }
		}
	}
}
