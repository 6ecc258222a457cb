/*
 * Trigger-extension form of the ChartControlBase settings, keyed on the same dependency properties
 * as ChartControlBaseStyle. It covers AutoLayout, CrosshairEnabled, the two crosshair series-label
 * templates, the three legend item settings, Palette and PrintOptions, plus Legends and Titles,
 * which the style does not expose. Each property reads through GetValue with ChartControlBase as
 * owner type and writes through SetValue. There are no _Source members and no GetTargetType
 * override, so values are given only as typed objects. The Category and browsability attributes
 * match those on the style.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;
	using System.Windows;
	public class ChartControlBaseTriggerExtension : ControlTriggerExtension {
		#region Properties

		/// <summary>
		/// AutoLayout takes a bool for AutoLayoutProperty under the Behavior category.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.AutoLayout))]
		[Category("Behavior")]
		public bool AutoLayout {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.AutoLayoutProperty, value); }
		}
		/// <summary>
		/// CrosshairEnabled keeps its nullable bool type, so null is one of three values it can
		/// hold and readers must allow for it.
		/// </summary>
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabled))]
		[Category("Crosshair")]
		public System.Nullable<bool> CrosshairEnabled {
			get { return this.GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairEnabledProperty, value); }
		}
		/// <summary>
		/// Both crosshair template properties stay hidden from the property grid and IntelliSense
		/// through Browsable(false) and EditorBrowsable(Never), as in the style, yet they remain
		/// public members.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplate))]
		[Browsable(false)]
		public System.Windows.DataTemplate CrosshairSeriesLabelItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelItemTemplateProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplate))]
		[Browsable(false)]
		public System.Windows.DataTemplate CrosshairSeriesLabelPrintingTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.CrosshairSeriesLabelPrintingTemplateProperty, value); }
		}
		/// <summary>
		/// LegendItemsSource accepts any IEnumerable, and its reference type lets it hold null.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSource))]
		public System.Collections.IEnumerable LegendItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplate))]
		public System.Windows.DataTemplate LegendItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateProperty, value); }
		}
		/// <summary>
		/// The template and the selector go to separate keys, so a trigger can set either one
		/// without touching the other.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelector))]
		public System.Windows.Controls.DataTemplateSelector LegendItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Palette and PrintOptions take the chart's own Palette and ChartPrintOptions types,
		/// grouped under Presentation and Common.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.Palette))]
		public DevExpress.Xpf.Charts.Palette Palette {
			get { return this.GetValue<DevExpress.Xpf.Charts.Palette>(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.PaletteProperty, value); }
		}
		[Category("Common")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.PrintOptions))]
		public DevExpress.Xpf.Charts.ChartPrintOptions PrintOptions {
			get { return this.GetValue<DevExpress.Xpf.Charts.ChartPrintOptions>(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.PrintOptionsProperty, value); }
		}
		/// <summary>
		/// Legends takes a whole LegendCollection object for LegendsProperty and has no counterpart
		/// in ChartControlBaseStyle above.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.Legends))]
		public DevExpress.Xpf.Charts.LegendCollection Legends {
			get { return this.GetValue<DevExpress.Xpf.Charts.LegendCollection>(DevExpress.Xpf.Charts.ChartControlBase.LegendsProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.LegendsProperty, value); }
		}
		/// <summary>
		/// Titles, like Legends, is a collection-typed property that appears only in the trigger
		/// extension, keyed on TitlesProperty and grouped under Elements.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.ChartControlBase), nameof(DevExpress.Xpf.Charts.ChartControlBase.Titles))]
		public DevExpress.Xpf.Charts.TitleCollection Titles {
			get { return this.GetValue<DevExpress.Xpf.Charts.TitleCollection>(DevExpress.Xpf.Charts.ChartControlBase.TitlesProperty, typeof(DevExpress.Xpf.Charts.ChartControlBase)); }
			set { SetValue(DevExpress.Xpf.Charts.ChartControlBase.TitlesProperty, value); }
		}

		#endregion
	}
}
