/*
 * Fills in a ChartControl's diagram, X and Y axes, default pane, legend and crosshair options from
 * templates held as dependency properties of this behavior, once the chart raises Initialized.
 * Each part is created only when the chart has no value of its own for that property, so values
 * set directly on the chart are kept. Each template is loaded once. The diagram, X axis and legend
 * styles are bound back to this behavior and follow later changes to its style properties. The X
 * axis also gets the grid spacing factor of the chart's view model.
 */
using System;
using System.Windows;
using System.Windows.Data;
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.DashboardUtils;
using DevExpress.Xpf.Core.Native;
using DevExpress.Mvvm.UI.Native;

namespace DevExpress.DashboardWpf.Internal {
	public class ChartItemBehavior : Behavior<ChartControl> {
		/// <summary>
		/// All twelve template and style properties follow this pattern: registered through
		/// DependencyPropertyRegistrator with a null default and used by AssignStyles.
		/// </summary>
		public static readonly DependencyProperty DiagramStyleProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.DiagramStyle, out DiagramStyleProperty, defaultValue: default(Style));
		public static readonly DependencyProperty DiagramTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.DiagramTemplate, out DiagramTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty DiagramDefaultPaneTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.DiagramDefaultPaneTemplate, out DiagramDefaultPaneTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty DiagramAxisYTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.DiagramAxisYTemplate, out DiagramAxisYTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty AxisXTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.AxisXTemplate, out AxisXTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty AxisXStyleProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.AxisXStyle, out AxisXStyleProperty, defaultValue: default(Style));
		public static readonly DependencyProperty AxisXVisualRangeTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.AxisXVisualRangeTemplate, out AxisXVisualRangeTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty AxisXTitleTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.AxisXTitleTemplate, out AxisXTitleTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty AxisXLabelTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.AxisXLabelTemplate, out AxisXLabelTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty CrosshairOptionsTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.CrosshairOptionsTemplate, out CrosshairOptionsTemplateProperty, defaultValue: default(DataTemplate));
		public static readonly DependencyProperty LegendStyleProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.LegendStyle, out LegendStyleProperty, defaultValue: default(Style));
		public static readonly DependencyProperty LegendTemplateProperty = DependencyPropertyRegistrator<ChartItemBehavior>.New()
			.Register(x => x.LegendTemplate, out LegendTemplateProperty, defaultValue: default(DataTemplate));

		public Style DiagramStyle {
			get { return (Style)GetValue(DiagramStyleProperty); }
			set { SetValue(DiagramStyleProperty, value); }
		}
		public DataTemplate DiagramTemplate {
			get { return (DataTemplate)GetValue(DiagramTemplateProperty); }
			set { SetValue(DiagramTemplateProperty, value); }
		}
		public DataTemplate DiagramDefaultPaneTemplate {
			get { return (DataTemplate)GetValue(DiagramDefaultPaneTemplateProperty); }
			set { SetValue(DiagramDefaultPaneTemplateProperty, value); }
		}
		public DataTemplate DiagramAxisYTemplate {
			get { return (DataTemplate)GetValue(DiagramAxisYTemplateProperty); }
			set { SetValue(DiagramAxisYTemplateProperty, value); }
		}
		public DataTemplate AxisXTemplate {
			get { return (DataTemplate)GetValue(AxisXTemplateProperty); }
			set { SetValue(AxisXTemplateProperty, value); }
		}
		public Style AxisXStyle {
			get { return (Style)GetValue(AxisXStyleProperty); }
			set { SetValue(AxisXStyleProperty, value); }
		}
		public DataTemplate AxisXVisualRangeTemplate {
			get { return (DataTemplate)GetValue(AxisXVisualRangeTemplateProperty); }
			set { SetValue(AxisXVisualRangeTemplateProperty, value); }
		}
		public DataTemplate AxisXTitleTemplate {
			get { return (DataTemplate)GetValue(AxisXTitleTemplateProperty); }
			set { SetValue(AxisXTitleTemplateProperty, value); }
		}
		public DataTemplate AxisXLabelTemplate {
			get { return (DataTemplate)GetValue(AxisXLabelTemplateProperty); }
			set { SetValue(AxisXLabelTemplateProperty, value); }
		}
		public DataTemplate CrosshairOptionsTemplate {
			get { return (DataTemplate)GetValue(CrosshairOptionsTemplateProperty); }
			set { SetValue(CrosshairOptionsTemplateProperty, value); }
		}
		public Style LegendStyle {
			get { return (Style)GetValue(LegendStyleProperty); }
			set { SetValue(LegendStyleProperty, value); }
		}
		public DataTemplate LegendTemplate {
			get { return (DataTemplate)GetValue(LegendTemplateProperty); }
			set { SetValue(LegendTemplateProperty, value); }
		}

		/// <summary>
		/// The work waits for Initialized instead of running here, so values the chart gets during
		/// its own initialization already count as set and are not replaced.
		/// </summary>
		protected override void OnAttached() {
			base.OnAttached();
			AssociatedObject.Initialized += AssociatedObject_Initialized;
		}
		protected override void OnDetaching() {
			AssociatedObject.Initialized -= AssociatedObject_Initialized;
			base.OnDetaching();
		}
		/// <summary>
		/// Virtual, so a derived behavior can change what happens when the chart finishes
		/// initializing.
		/// </summary>
		protected virtual void AssociatedObject_Initialized(object sender, EventArgs e) {
			AssignStyles();
		}

		/// <summary>
		/// Order matters. Diagram is assigned first because the next three lines read
		/// AssociatedObject.Diagram, and Legend is assigned before its style binding. Each factory
		/// lambda runs only when its property is unset, so a template that isn't needed is never
		/// loaded.
		/// </summary>
		protected virtual void AssignStyles() {
			AssociatedObject.SetCurrentValueIfNotSet(ChartControl.DiagramProperty, () => TemplateHelper.LoadFromTemplate<Diagram>(DiagramTemplate));
			// These three calls use XYDiagram2D properties on whatever diagram is present. AxisX
			// must be in place before the block below reads x.AxisX.
			AssociatedObject.Diagram.SetCurrentValueIfNotSet(XYDiagram2D.DefaultPaneProperty, () => TemplateHelper.LoadFromTemplate<Pane>(DiagramDefaultPaneTemplate));
			AssociatedObject.Diagram.SetCurrentValueIfNotSet(XYDiagram2D.AxisYProperty, () => TemplateHelper.LoadFromTemplate<AxisY2D>(DiagramAxisYTemplate));
			AssociatedObject.Diagram.SetCurrentValueIfNotSet(XYDiagram2D.AxisXProperty, () => TemplateHelper.LoadFromTemplate<AxisX2D>(AxisXTemplate));
			(AssociatedObject.Diagram as XYDiagram2D).Do(x => {
				// A binding whose Source is this behavior, unlike the one-time template loads,
				// keeps the diagram and axis styles in step with later changes to DiagramStyle and
				// AxisXStyle.
				x.SetBindingIfNotSet(XYDiagram2D.StyleProperty, () => new Binding("DiagramStyle") { Source = this });
				x.AxisX.SetBindingIfNotSet(Axis2D.StyleProperty, () => new Binding("AxisXStyle") { Source = this });
				x.AxisX.SetCurrentValueIfNotSet(Axis2D.VisualRangeProperty, () => TemplateHelper.LoadFromTemplate<Range>(AxisXVisualRangeTemplate));
				x.AxisX.SetCurrentValueIfNotSet(Axis2D.TitleProperty, () => TemplateHelper.LoadFromTemplate<AxisTitle>(AxisXTitleTemplate));
				x.AxisX.SetCurrentValueIfNotSet(Axis2D.LabelProperty, () => TemplateHelper.LoadFromTemplate<AxisLabel>(AxisXLabelTemplate));
				// The DataContext is cast directly here, so at initialization it must be non-null
				// and implement IChartAxisGridSpacing. AxisBehavior, by contrast, ignores any
				// other value. Only the X axis gets its factor here.
				IChartAxisGridSpacing itemViewModel = (IChartAxisGridSpacing)AssociatedObject.DataContext;
				DashboardsAccessor.SetAxisCustomGridSpacingFactor(x.AxisX, itemViewModel.GridSpacing);
			});
			AssociatedObject.SetCurrentValueIfNotSet(ChartControl.LegendProperty, () => TemplateHelper.LoadFromTemplate<Legend>(LegendTemplate));
			// Do applies the legend style binding only when a legend is present after the previous
			// line.
			AssociatedObject.Legend.Do(x =>
				x.SetBindingIfNotSet(FrameworkElement.StyleProperty, () => new Binding("LegendStyle") { Source = this })
			);
			// Crosshair options get no style binding. They come only from
			// CrosshairOptionsTemplate, and only when the chart has none.
			AssociatedObject.SetCurrentValueIfNotSet(ChartControl.CrosshairOptionsProperty, () => TemplateHelper.LoadFromTemplate<CrosshairOptions>(CrosshairOptionsTemplate));
		}
	}
}
