/*
 * Exposes ChartControl dependency properties and routed events as strongly typed members of two
 * XAML-facing classes, a style and a trigger extension. Every property getter reads through
 * GetValue with the ChartControl property key and the ChartControl type, and every setter writes
 * through SetValue. Neither class declares a field, so all values live wherever the base classes
 * keep them. The style adds a MarkupExtension-typed _Source twin for each property and forwards
 * event subscriptions. The trigger extension carries plain values only, plus two collection
 * properties the style lacks.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using System.Collections;
	using DevExpress.Xpf.TypedStyles;
	
	/// <summary>
	/// The target type is fixed by GetTargetType. Each property appears twice, as a typed value
	/// member and as a _Source member, and both members of a pair use the same ChartControl
	/// dependency property key.
	/// </summary>
	public class ChartControlStyle : ChartControlBaseStyle {
		/// <summary>
		/// Overrides the base hook to name ChartControl as the styled type. This matches the type
		/// that declares every property key and routed event used below, so the return value and
		/// those keys should be kept in agreement when either changes.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ChartControl);
		}
		
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnimationMode")]
		public ChartAnimationMode AnimationMode { 
			get { return GetValue<ChartAnimationMode>(ChartControl.AnimationModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnimationModeProperty, value); }
		}

		[Category("Animation")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnimationMode")]
		public MarkupExtension AnimationMode_Source {
			get { return GetSource_(ChartControl.AnimationModeProperty);}
			set { SetSource(ChartControl.AnimationModeProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemsSource")]
		public IEnumerable AnnotationItemsSource { 
			get { return GetValue<IEnumerable>(ChartControl.AnnotationItemsSourceProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemsSourceProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemsSource")]
		public MarkupExtension AnnotationItemsSource_Source {
			get { return GetSource_(ChartControl.AnnotationItemsSourceProperty);}
			set { SetSource(ChartControl.AnnotationItemsSourceProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplate")]
		[Category("Elements")]
		public DataTemplate AnnotationItemTemplate { 
			get { return GetValue<DataTemplate>(ChartControl.AnnotationItemTemplateProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemTemplateProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplate")]
		public MarkupExtension AnnotationItemTemplate_Source {
			get { return GetSource_(ChartControl.AnnotationItemTemplateProperty);}
			set { SetSource(ChartControl.AnnotationItemTemplateProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplateSelector")]
		[Category("Elements")]
		public DataTemplateSelector AnnotationItemTemplateSelector { 
			get { return GetValue<DataTemplateSelector>(ChartControl.AnnotationItemTemplateSelectorProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemTemplateSelectorProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplateSelector")]
		public MarkupExtension AnnotationItemTemplateSelector_Source {
			get { return GetSource_(ChartControl.AnnotationItemTemplateSelectorProperty);}
			set { SetSource(ChartControl.AnnotationItemTemplateSelectorProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "CrosshairOptions")]
		[Category("Crosshair")]
		public CrosshairOptions CrosshairOptions { 
			get { return GetValue<CrosshairOptions>(ChartControl.CrosshairOptionsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.CrosshairOptionsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "CrosshairOptions")]
		[Category("Crosshair")]
		public MarkupExtension CrosshairOptions_Source {
			get { return GetSource_(ChartControl.CrosshairOptionsProperty);}
			set { SetSource(ChartControl.CrosshairOptionsProperty, value); }
		}

		[Category("Data")]
		[DXTypedStyleDescription(typeof(ChartControl), "DataSource")]
		public object DataSource { 
			get { return GetValue<object>(ChartControl.DataSourceProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.DataSourceProperty, value); }
		}

		[Category("Data")]
		[DXTypedStyleDescription(typeof(ChartControl), "DataSource")]
		public MarkupExtension DataSource_Source {
			get { return GetSource_(ChartControl.DataSourceProperty);}
			set { SetSource(ChartControl.DataSourceProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "Diagram")]
		public Diagram Diagram { 
			get { return GetValue<Diagram>(ChartControl.DiagramProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.DiagramProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "Diagram")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(ChartControl.DiagramProperty);}
			set { SetSource(ChartControl.DiagramProperty, value); }
		}

		[Obsolete("The ChartControl.EnableAnimation property is obsolete now. Use the ChartControl.AnimationMode property instead.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "EnableAnimation")]
		public bool EnableAnimation { 
			get { return GetValue<bool>(ChartControl.EnableAnimationProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.EnableAnimationProperty, value); }
		}

		[Obsolete("The ChartControl.EnableAnimation property is obsolete now. Use the ChartControl.AnimationMode property instead.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "EnableAnimation")]
		public MarkupExtension EnableAnimation_Source {
			get { return GetSource_(ChartControl.EnableAnimationProperty);}
			set { SetSource(ChartControl.EnableAnimationProperty, value); }
		}

		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartControl), "IndicatorsPalette")]
		public IndicatorsPalette IndicatorsPalette { 
			get { return GetValue<IndicatorsPalette>(ChartControl.IndicatorsPaletteProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.IndicatorsPaletteProperty, value); }
		}

		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartControl), "IndicatorsPalette")]
		public MarkupExtension IndicatorsPalette_Source {
			get { return GetSource_(ChartControl.IndicatorsPaletteProperty);}
			set { SetSource(ChartControl.IndicatorsPaletteProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "Legend")]
		[Category("Elements")]
		public Legend Legend { 
			get { return GetValue<Legend>(ChartControl.LegendProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.LegendProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "Legend")]
		[Category("Elements")]
		public MarkupExtension Legend_Source {
			get { return GetSource_(ChartControl.LegendProperty);}
			set { SetSource(ChartControl.LegendProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItem")]
		public object SelectedItem { 
			get { return GetValue<object>(ChartControl.SelectedItemProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectedItemProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItem")]
		public MarkupExtension SelectedItem_Source {
			get { return GetSource_(ChartControl.SelectedItemProperty);}
			set { SetSource(ChartControl.SelectedItemProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItems")]
		public IList SelectedItems { 
			get { return GetValue<IList>(ChartControl.SelectedItemsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectedItemsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItems")]
		public MarkupExtension SelectedItems_Source {
			get { return GetSource_(ChartControl.SelectedItemsProperty);}
			set { SetSource(ChartControl.SelectedItemsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectionMode")]
		public ElementSelectionMode SelectionMode { 
			get { return GetValue<ElementSelectionMode>(ChartControl.SelectionModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectionModeProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectionMode")]
		public MarkupExtension SelectionMode_Source {
			get { return GetSource_(ChartControl.SelectionModeProperty);}
			set { SetSource(ChartControl.SelectionModeProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SeriesSelectionMode")]
		public SeriesSelectionMode SeriesSelectionMode { 
			get { return GetValue<SeriesSelectionMode>(ChartControl.SeriesSelectionModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SeriesSelectionModeProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SeriesSelectionMode")]
		public MarkupExtension SeriesSelectionMode_Source {
			get { return GetSource_(ChartControl.SeriesSelectionModeProperty);}
			set { SetSource(ChartControl.SeriesSelectionModeProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipController")]
		public ChartToolTipController ToolTipController { 
			get { return GetValue<ChartToolTipController>(ChartControl.ToolTipControllerProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipControllerProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipController")]
		public MarkupExtension ToolTipController_Source {
			get { return GetSource_(ChartControl.ToolTipControllerProperty);}
			set { SetSource(ChartControl.ToolTipControllerProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipEnabled")]
		public bool? ToolTipEnabled { 
			get { return GetValue<bool?>(ChartControl.ToolTipEnabledProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipEnabledProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipEnabled")]
		public MarkupExtension ToolTipEnabled_Source {
			get { return GetSource_(ChartControl.ToolTipEnabledProperty);}
			set { SetSource(ChartControl.ToolTipEnabledProperty, value); }
		}

		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipItem")]
		public DevExpress.Xpf.Charts.Native.ToolTipItem ToolTipItem { 
			get { return GetValue<DevExpress.Xpf.Charts.Native.ToolTipItem>(ChartControl.ToolTipItemProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipItemProperty, value); }
		}

		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipItem")]
		public MarkupExtension ToolTipItem_Source {
			get { return GetSource_(ChartControl.ToolTipItemProperty);}
			set { SetSource(ChartControl.ToolTipItemProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipOptions")]
		public ToolTipOptions ToolTipOptions { 
			get { return GetValue<ToolTipOptions>(ChartControl.ToolTipOptionsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipOptionsProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipOptions")]
		public MarkupExtension ToolTipOptions_Source {
			get { return GetSource_(ChartControl.ToolTipOptionsProperty);}
			set { SetSource(ChartControl.ToolTipOptionsProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "AxisScaleChanged")]
		public event AxisScaleChangedEventHandler AxisScaleChanged {
			add { AddHandler(ChartControl.AxisScaleChangedEvent, value); }
			remove { RemoveHandler(ChartControl.AxisScaleChangedEvent, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "BoundDataChanged")]
		public event RoutedEventHandler BoundDataChanged {
			add { AddHandler(ChartControl.BoundDataChangedEvent, value); }
			remove { RemoveHandler(ChartControl.BoundDataChangedEvent, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "CustomDrawCrosshair")]
		public event CustomDrawCrosshairEventHandler CustomDrawCrosshair {
			add { AddHandler(ChartControl.CustomDrawCrosshairEvent, value); }
			remove { RemoveHandler(ChartControl.CustomDrawCrosshairEvent, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "CustomDrawSeries")]
		public event CustomDrawSeriesEventHandler CustomDrawSeries {
			add { AddHandler(ChartControl.CustomDrawSeriesEvent, value); }
			remove { RemoveHandler(ChartControl.CustomDrawSeriesEvent, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "CustomDrawSeriesPoint")]
		public event CustomDrawSeriesPointEventHandler CustomDrawSeriesPoint {
			add { AddHandler(ChartControl.CustomDrawSeriesPointEvent, value); }
			remove { RemoveHandler(ChartControl.CustomDrawSeriesPointEvent, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "QueryChartCursor")]
		public event QueryChartCursorEventHandler QueryChartCursor {
			add { AddHandler(ChartControl.QueryChartCursorEvent, value); }
			remove { RemoveHandler(ChartControl.QueryChartCursorEvent, value); }
		}
	}
	
	/// <summary>
	/// Trigger counterpart of the style. Its value properties use the same keys and owner type, but
	/// it has no _Source members, no events and no GetTargetType override, and it adds
	/// AnimationRecords and Annotations. When a key or value type changes on one class, the
	/// matching member on the other should change with it.
	/// </summary>
	public class ChartControlTriggerExtension : ChartControlBaseTriggerExtension {
		
		[Category("Animation")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnimationMode")]
		public ChartAnimationMode AnimationMode { 
			get { return GetValue<ChartAnimationMode>(ChartControl.AnimationModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnimationModeProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemsSource")]
		public IEnumerable AnnotationItemsSource { 
			// Any IEnumerable is accepted, as on the style; a MarkupExtension cannot be given here
			// because the trigger class has no _Source members.
			get { return GetValue<IEnumerable>(ChartControl.AnnotationItemsSourceProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemsSourceProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplate")]
		public DataTemplate AnnotationItemTemplate { 
			get { return GetValue<DataTemplate>(ChartControl.AnnotationItemTemplateProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemTemplateProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnnotationItemTemplateSelector")]
		public DataTemplateSelector AnnotationItemTemplateSelector { 
			get { return GetValue<DataTemplateSelector>(ChartControl.AnnotationItemTemplateSelectorProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationItemTemplateSelectorProperty, value); }
		}

		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(ChartControl), "CrosshairOptions")]
		public CrosshairOptions CrosshairOptions { 
			get { return GetValue<CrosshairOptions>(ChartControl.CrosshairOptionsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.CrosshairOptionsProperty, value); }
		}

		[Category("Data")]
		[DXTypedStyleDescription(typeof(ChartControl), "DataSource")]
		public object DataSource { 
			// Typed as object, so GetValue<object> returns the stored value without narrowing.
			get { return GetValue<object>(ChartControl.DataSourceProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.DataSourceProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "Diagram")]
		public Diagram Diagram { 
			get { return GetValue<Diagram>(ChartControl.DiagramProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.DiagramProperty, value); }
		}

		[Obsolete("The ChartControl.EnableAnimation property is obsolete now. Use the ChartControl.AnimationMode property instead.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "EnableAnimation")]
		public bool EnableAnimation { 
			// Obsolete and hidden here too, with the error flag false, so markup using it on a
			// trigger compiles with a warning.
			get { return GetValue<bool>(ChartControl.EnableAnimationProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.EnableAnimationProperty, value); }
		}

		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(ChartControl), "IndicatorsPalette")]
		public IndicatorsPalette IndicatorsPalette { 
			get { return GetValue<IndicatorsPalette>(ChartControl.IndicatorsPaletteProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.IndicatorsPaletteProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "Legend")]
		public Legend Legend { 
			get { return GetValue<Legend>(ChartControl.LegendProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.LegendProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItem")]
		public object SelectedItem { 
			get { return GetValue<object>(ChartControl.SelectedItemProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectedItemProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectedItems")]
		public IList SelectedItems { 
			// A non-generic IList like the style member; the SelectionMode and SeriesSelectionMode
			// members that follow use separate keys.
			get { return GetValue<IList>(ChartControl.SelectedItemsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectedItemsProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SelectionMode")]
		public ElementSelectionMode SelectionMode { 
			get { return GetValue<ElementSelectionMode>(ChartControl.SelectionModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SelectionModeProperty, value); }
		}

		[DXTypedStyleDescription(typeof(ChartControl), "SeriesSelectionMode")]
		public SeriesSelectionMode SeriesSelectionMode { 
			get { return GetValue<SeriesSelectionMode>(ChartControl.SeriesSelectionModeProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.SeriesSelectionModeProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipController")]
		public ChartToolTipController ToolTipController { 
			get { return GetValue<ChartToolTipController>(ChartControl.ToolTipControllerProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipControllerProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipEnabled")]
		public bool? ToolTipEnabled { 
			// A nullable bool, as on the style, so null can be stored and returned here as well.
			get { return GetValue<bool?>(ChartControl.ToolTipEnabledProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipEnabledProperty, value); }
		}

		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipItem")]
		public DevExpress.Xpf.Charts.Native.ToolTipItem ToolTipItem { 
			// Hidden from property grids and IntelliSense as on the style, but not obsolete.
			get { return GetValue<DevExpress.Xpf.Charts.Native.ToolTipItem>(ChartControl.ToolTipItemProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipItemProperty, value); }
		}

		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(ChartControl), "ToolTipOptions")]
		public ToolTipOptions ToolTipOptions { 
			get { return GetValue<ToolTipOptions>(ChartControl.ToolTipOptionsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.ToolTipOptionsProperty, value); }
		}

		[Category("Animation")]
		[DXTypedStyleDescription(typeof(ChartControl), "AnimationRecords")]
		public ChartAnimationRecordCollection AnimationRecords { 
			get { return GetValue<ChartAnimationRecordCollection>(ChartControl.AnimationRecordsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnimationRecordsProperty, value); }
		}

		[Category("Elements")]
		[DXTypedStyleDescription(typeof(ChartControl), "Annotations")]
		public AnnotationCollection Annotations { 
			get { return GetValue<AnnotationCollection>(ChartControl.AnnotationsProperty, typeof(ChartControl));}
			set { SetValue(ChartControl.AnnotationsProperty, value); }
		}
	}
}
