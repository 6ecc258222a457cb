/*
 * Typed style for ChartControlBase, with GetTargetType returning that type. Nine chart settings
 * are exposed as pairs keyed on ChartControlBase dependency properties: AutoLayout,
 * CrosshairEnabled, the two crosshair series-label templates, LegendItemsSource,
 * LegendItemTemplate, LegendItemTemplateSelector, Palette and PrintOptions. In each pair the typed
 * member reads with GetValue and writes with SetValue. The _Source member hands a MarkupExtension
 * to SetSource for the same key, so both members address one property. Both halves of a pair carry
 * the same Category, so a property grid groups them together.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	public class ChartControlBaseStyle : ControlStyle {
		/// <summary>
		/// Returns ChartControlBase, the owner of every property key in this class; if a subclass
		/// returns a type derived from ChartControlBase, these keys still apply, since a derived
		/// type inherits its base's dependency properties.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.ChartControlBase);
		}
		/// <summary>
		/// AutoLayout pair, grouped under Behavior: the typed member takes a bool and
		/// AutoLayout_Source a MarkupExtension, both for AutoLayoutProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.AutoLayout))]
		[Category("Behavior")]
		public bool AutoLayout {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty, value); }
		}
		/// <summary>
		/// Attribute order differs from the typed member above, but the set of attributes is the
		/// same, so the order carries no meaning here.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.AutoLayout))]
		public System.Windows.Markup.MarkupExtension AutoLayout_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty, value); }
		}
		/// <summary>
		/// CrosshairEnabled is a nullable bool, so the typed member carries three states, true,
		/// false and null, and code reading it has to handle the null case rather than assume a
		/// plain bool.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabled))]
		[Category("Crosshair")]
		public System.Nullable<bool> CrosshairEnabled {
			get { return this.GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty, value); }
		}
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabled))]
		public System.Windows.Markup.MarkupExtension CrosshairEnabled_Source {
			// Reads the stored MarkupExtension for CrosshairEnabledProperty through GetSource_,
			// apart from the typed getter above.
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty, value); }
		}
		/// <summary>
		/// Both crosshair series-label template pairs are marked Browsable(false) and
		/// EditorBrowsable(Never), which hide them from the property grid and from IntelliSense;
		/// they stay public and can still be set by name in code or XAML.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplate))]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.DataTemplate CrosshairSeriesLabelItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty, value); }
		}
		/// <summary>
		/// The _Source half repeats both hiding attributes, so neither member of the pair shows in
		/// designers.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplate))]
		[Browsable(false)]
		public System.Windows.Markup.MarkupExtension CrosshairSeriesLabelItemTemplate_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty, value); }
		}
		/// <summary>
		/// The printing template is a separate DataTemplate with its own property key, so setting
		/// it through this class leaves the item template above unchanged.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplate))]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.DataTemplate CrosshairSeriesLabelPrintingTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplate))]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Windows.Markup.MarkupExtension CrosshairSeriesLabelPrintingTemplate_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty, value); }
		}
		/// <summary>
		/// LegendItemsSource takes any IEnumerable; it and the legend template and selector pairs
		/// that follow all sit in the Elements category.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSource))]
		public System.Collections.IEnumerable LegendItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSource))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension LegendItemsSource_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty, value); }
		}
		/// <summary>
		/// LegendItemTemplate and LegendItemTemplateSelector go to separate keys, and this class
		/// does not choose between them when both are given.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplate))]
		public System.Windows.DataTemplate LegendItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplate))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension LegendItemTemplate_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelector))]
		public System.Windows.Controls.DataTemplateSelector LegendItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelector))]
		public System.Windows.Markup.MarkupExtension LegendItemTemplateSelector_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Palette pair under Presentation, typed as the chart Palette class; Palette_Source lets a
		/// MarkupExtension supply it through SetSource instead of a Palette object.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.Palette))]
		[Category("Presentation")]
		public DevExpress.Xpf.Charts.Palette Palette {
			get { return this.GetValue<DevExpress.Xpf.Charts.Palette>(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty, value); }
		}
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.Palette))]
		[Category("Presentation")]
		public System.Windows.Markup.MarkupExtension Palette_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty, value); }
		}
		/// <summary>
		/// PrintOptions pair under Common, typed as ChartPrintOptions and keyed on
		/// PrintOptionsProperty.
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.PrintOptions))]
		public DevExpress.Xpf.Charts.ChartPrintOptions PrintOptions {
			get { return this.GetValue<DevExpress.Xpf.Charts.ChartPrintOptions>(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty, value); }
		}
		[Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.PrintOptions))]
		public System.Windows.Markup.MarkupExtension PrintOptions_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty); }
			set { SetSource(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty, value); }
		}
	}
}
