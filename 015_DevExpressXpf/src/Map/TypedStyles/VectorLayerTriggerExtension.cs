/*
 * Wraps dependency properties of the map's vector layer and map control as strongly typed CLR
 * properties for typed styles and triggers. Each getter calls GetValue with the target's
 * dependency property and its owner type, and each setter forwards the value to SetValue, so a
 * style or trigger written against these classes records entries for the real VectorLayer or
 * MapControl properties. The style classes tell their base which element they apply to through
 * GetTargetType. The items control and panel trigger extensions declare nothing and reuse their
 * base. MapControlStyle pairs each value property with a _Source property that stores a
 * MarkupExtension against the same dependency property.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.Map;
using System.Windows;
using System.ComponentModel;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// Trigger wrapper for VectorLayer that adds the layer's own properties on top of
	/// VectorLayerBaseTriggerExtension. Every member here takes a literal value; unlike
	/// MapControlStyle it declares no _Source counterparts, so no member of this class accepts a
	/// markup extension for these properties.
	/// </summary>
	public class VectorLayerTriggerExtension : VectorLayerBaseTriggerExtension {
		/// <summary>
		/// DXTypedStyleDescription names the owner type and property this wrapper stands for, and
		/// Category groups it in a property grid. The attribute, the generic argument, the
		/// dependency property and the owner type passed to GetValue must all name the same
		/// VectorLayer property; if they drift apart, the description and the stored value point at
		/// different things.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "Colorizer"), Category("Appearance")]
		public MapColorizer Colorizer { get { return this.GetValue<MapColorizer>(VectorLayer.ColorizerProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.ColorizerProperty, value); } }
		/// <summary>
		/// Getter and setter must reference the same field, here DataProperty; if they named
		/// different fields, a value written through the trigger would be read back from a
		/// different property.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "Data"), Category("Data")]
		public MapDataAdapterBase Data { get { return this.GetValue<MapDataAdapterBase>(VectorLayer.DataProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.DataProperty, value); } }
		/// <summary>
		/// Highlight, selected and plain shapes each get the same three wrappers (fill, stroke,
		/// stroke style), and each wrapper forwards to its own VectorLayer dependency property, so
		/// covering one more shape state means adding all three.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeFill"), Category("Appearance")]
		public Brush HighlightShapeFill { get { return this.GetValue<Brush>(VectorLayer.HighlightShapeFillProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.HighlightShapeFillProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStroke"), Category("Appearance")]
		public Brush HighlightShapeStroke { get { return this.GetValue<Brush>(VectorLayer.HighlightShapeStrokeProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.HighlightShapeStrokeProperty, value); } }
		/// <summary>
		/// The generic argument to GetValue is the only place the expected value type appears in
		/// the call, so it must stay equal to the property's declared type, StrokeStyle here rather
		/// than Brush.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "HighlightShapeStrokeStyle"), Category("Appearance")]
		public StrokeStyle HighlightShapeStrokeStyle { get { return this.GetValue<StrokeStyle>(VectorLayer.HighlightShapeStrokeStyleProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.HighlightShapeStrokeStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeFill"), Category("Appearance")]
		public Brush SelectedShapeFill { get { return this.GetValue<Brush>(VectorLayer.SelectedShapeFillProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.SelectedShapeFillProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStroke"), Category("Appearance")]
		public Brush SelectedShapeStroke { get { return this.GetValue<Brush>(VectorLayer.SelectedShapeStrokeProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.SelectedShapeStrokeProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "SelectedShapeStrokeStyle"), Category("Appearance")]
		public StrokeStyle SelectedShapeStrokeStyle { get { return this.GetValue<StrokeStyle>(VectorLayer.SelectedShapeStrokeStyleProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.SelectedShapeStrokeStyleProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeFill"), Category("Appearance")]
		public Brush ShapeFill { get { return this.GetValue<Brush>(VectorLayer.ShapeFillProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.ShapeFillProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStroke"), Category("Appearance")]
		public Brush ShapeStroke { get { return this.GetValue<Brush>(VectorLayer.ShapeStrokeProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.ShapeStrokeProperty, value); } }
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeStrokeStyle"), Category("Appearance")]
		public StrokeStyle ShapeStrokeStyle { get { return this.GetValue<StrokeStyle>(VectorLayer.ShapeStrokeStyleProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.ShapeStrokeStyleProperty, value); } }
		/// <summary>
		/// ShapeTitleOptions is the only member of this class in the Presentation category; the
		/// other members are Appearance, except Data, which is in the Data category.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayer), "ShapeTitleOptions"), Category("Presentation")]
		public ShapeTitleOptions ShapeTitleOptions { get { return this.GetValue<ShapeTitleOptions>(VectorLayer.ShapeTitleOptionsProperty, typeof(VectorLayer)); } set { SetValue(VectorLayer.ShapeTitleOptionsProperty, value); } }
	}
	/// <summary>
	/// Style for VectorLayerItemsControl; all of its settable members come from ItemsControlStyle,
	/// and only the target type changes.
	/// </summary>
	public class VectorLayerItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
		/// <summary>
		/// This override is the class's only member, and it is what distinguishes the class from
		/// ItemsControlStyle: the base learns from it which element type the style applies to.
		/// </summary>
		protected override Type GetTargetType() { return typeof(VectorLayerItemsControl); }
	}
	/// <summary>
	/// Empty subclass that inherits every trigger member of ItemsControlTriggerExtension unchanged,
	/// so triggers for the vector layer items control use the same members as any items control
	/// trigger.
	/// </summary>
	public class VectorLayerItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension { }
	/// <summary>
	/// Style for VectorLayerPanel; like the items control style above, it reuses PanelStyle
	/// entirely and differs only in the type it reports.
	/// </summary>
	public class VectorLayerPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		/// <summary>
		/// Returns VectorLayerPanel, so the base applies the style's PanelStyle members to that
		/// panel type.
		/// </summary>
		protected override Type GetTargetType() { return typeof(VectorLayerPanel); }
	}
	/// <summary>
	/// Empty subclass of PanelTriggerExtension with no members of its own; panel triggers for the
	/// vector layer use the inherited members as they are.
	/// </summary>
	public class VectorLayerPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension { }
	/// <summary>
	/// Style for MapControl built on ControlStyle. Both members of each pair address one MapControl
	/// dependency property, so if a style sets both, SetValue and SetSource in the base decide how
	/// the two entries combine; this class adds no rule of its own.
	/// </summary>
	public class MapControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Every wrapper below passes typeof(MapControl) as the owner to GetValue, matching the
		/// type reported here.
		/// </summary>
		protected override Type GetTargetType() { return typeof(MapControl); }
		/// <summary>
		/// Each pair lists the value member first and the _Source member second, with the same
		/// DXTypedStyleDescription and Category attributes, so both show under one property name
		/// and one group.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "CacheOptions"), Category("Behavior")]
		public CacheOptions CacheOptions { get { return this.GetValue<CacheOptions>(MapControl.CacheOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.CacheOptionsProperty, value); } }
		/// <summary>
		/// The _Source member reads through GetSource_ and writes through SetSource instead of
		/// GetValue and SetValue, so it carries a MarkupExtension, such as a binding or a resource
		/// reference, rather than a CacheOptions value. Its type is MarkupExtension in every pair,
		/// whatever the property's value type.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "CacheOptions"), Category("Behavior")]
		public MarkupExtension CacheOptions_Source { get { return GetSource_(MapControl.CacheOptionsProperty); } set { SetSource(MapControl.CacheOptionsProperty, value); } }
		/// <summary>
		/// CoordPoint is written with its full namespace, DevExpress.Map, which is not among the
		/// file's using directives.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "CenterPoint"), Category("Behavior")]
		public DevExpress.Map.CoordPoint CenterPoint { get { return this.GetValue<DevExpress.Map.CoordPoint>(MapControl.CenterPointProperty, typeof(MapControl)); } set { SetValue(MapControl.CenterPointProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "CenterPoint"), Category("Behavior")]
		public MarkupExtension CenterPoint_Source { get { return GetSource_(MapControl.CenterPointProperty); } set { SetSource(MapControl.CenterPointProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "CoordinatesPanelOptions"), Category("Presentation")]
		public CoordinatesPanelOptions CoordinatesPanelOptions { get { return this.GetValue<CoordinatesPanelOptions>(MapControl.CoordinatesPanelOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.CoordinatesPanelOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "CoordinatesPanelOptions"), Category("Presentation")]
		public MarkupExtension CoordinatesPanelOptions_Source { get { return GetSource_(MapControl.CoordinatesPanelOptionsProperty); } set { SetSource(MapControl.CoordinatesPanelOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "CoordinateSystem"), Category("Behavior")]
		public MapCoordinateSystem CoordinateSystem { get { return this.GetValue<MapCoordinateSystem>(MapControl.CoordinateSystemProperty, typeof(MapControl)); } set { SetValue(MapControl.CoordinateSystemProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "CoordinateSystem"), Category("Behavior")]
		public MarkupExtension CoordinateSystem_Source { get { return GetSource_(MapControl.CoordinateSystemProperty); } set { SetSource(MapControl.CoordinateSystemProperty, value); } }
		/// <summary>
		/// The generic argument here is a value type, so the getter always returns a bool and never
		/// null, whatever GetValue supplies when the style holds no entry for the property.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "EnableScrolling"), Category("Behavior")]
		public bool EnableScrolling { get { return this.GetValue<bool>(MapControl.EnableScrollingProperty, typeof(MapControl)); } set { SetValue(MapControl.EnableScrollingProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "EnableScrolling"), Category("Behavior")]
		public MarkupExtension EnableScrolling_Source { get { return GetSource_(MapControl.EnableScrollingProperty); } set { SetSource(MapControl.EnableScrollingProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "EnableZooming"), Category("Behavior")]
		public bool EnableZooming { get { return this.GetValue<bool>(MapControl.EnableZoomingProperty, typeof(MapControl)); } set { SetValue(MapControl.EnableZoomingProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "EnableZooming"), Category("Behavior")]
		public MarkupExtension EnableZooming_Source { get { return GetSource_(MapControl.EnableZoomingProperty); } set { SetSource(MapControl.EnableZoomingProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "InitialMapSize"), Category("Behavior")]
		public Size InitialMapSize { get { return this.GetValue<Size>(MapControl.InitialMapSizeProperty, typeof(MapControl)); } set { SetValue(MapControl.InitialMapSizeProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "InitialMapSize"), Category("Behavior")]
		public MarkupExtension InitialMapSize_Source { get { return GetSource_(MapControl.InitialMapSizeProperty); } set { SetSource(MapControl.InitialMapSizeProperty, value); } }
		/// <summary>
		/// MaxZoomLevel, MinZoomLevel and ZoomLevel are independent wrappers. Nothing in this class
		/// relates them, so a rule such as the minimum not exceeding the maximum, or the zoom level
		/// staying between them, is left to MapControl.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "MaxZoomLevel"), Category("Behavior")]
		public double MaxZoomLevel { get { return this.GetValue<double>(MapControl.MaxZoomLevelProperty, typeof(MapControl)); } set { SetValue(MapControl.MaxZoomLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MaxZoomLevel"), Category("Behavior")]
		public MarkupExtension MaxZoomLevel_Source { get { return GetSource_(MapControl.MaxZoomLevelProperty); } set { SetSource(MapControl.MaxZoomLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MiniMap"), Category("Appearance")]
		public MiniMap MiniMap { get { return this.GetValue<MiniMap>(MapControl.MiniMapProperty, typeof(MapControl)); } set { SetValue(MapControl.MiniMapProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MiniMap"), Category("Appearance")]
		public MarkupExtension MiniMap_Source { get { return GetSource_(MapControl.MiniMapProperty); } set { SetSource(MapControl.MiniMapProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MinZoomLevel"), Category("Behavior")]
		public double MinZoomLevel { get { return this.GetValue<double>(MapControl.MinZoomLevelProperty, typeof(MapControl)); } set { SetValue(MapControl.MinZoomLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MinZoomLevel"), Category("Behavior")]
		public MarkupExtension MinZoomLevel_Source { get { return GetSource_(MapControl.MinZoomLevelProperty); } set { SetSource(MapControl.MinZoomLevelProperty, value); } }
		/// <summary>
		/// MouseWheelZoomingStep is passed to SetValue unchanged; the style performs no range or
		/// sign check on the double.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "MouseWheelZoomingStep"), Category("Behavior")]
		public double MouseWheelZoomingStep { get { return this.GetValue<double>(MapControl.MouseWheelZoomingStepProperty, typeof(MapControl)); } set { SetValue(MapControl.MouseWheelZoomingStepProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "MouseWheelZoomingStep"), Category("Behavior")]
		public MarkupExtension MouseWheelZoomingStep_Source { get { return GetSource_(MapControl.MouseWheelZoomingStepProperty); } set { SetSource(MapControl.MouseWheelZoomingStepProperty, value); } }
		/// <summary>
		/// Options-object members such as PrintOptions take a whole object, so the style stores a
		/// reference to the instance it is given rather than individual settings inside it.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "PrintOptions"), Category("Behavior")]
		public MapPrintOptions PrintOptions { get { return this.GetValue<MapPrintOptions>(MapControl.PrintOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.PrintOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "PrintOptions"), Category("Behavior")]
		public MarkupExtension PrintOptions_Source { get { return GetSource_(MapControl.PrintOptionsProperty); } set { SetSource(MapControl.PrintOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ScalePanelOptions"), Category("Presentation")]
		public ScalePanelOptions ScalePanelOptions { get { return this.GetValue<ScalePanelOptions>(MapControl.ScalePanelOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.ScalePanelOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ScalePanelOptions"), Category("Presentation")]
		public MarkupExtension ScalePanelOptions_Source { get { return GetSource_(MapControl.ScalePanelOptionsProperty); } set { SetSource(MapControl.ScalePanelOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ScrollButtonsOptions"), Category("Presentation")]
		public ScrollButtonsOptions ScrollButtonsOptions { get { return this.GetValue<ScrollButtonsOptions>(MapControl.ScrollButtonsOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.ScrollButtonsOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ScrollButtonsOptions"), Category("Presentation")]
		public MarkupExtension ScrollButtonsOptions_Source { get { return GetSource_(MapControl.ScrollButtonsOptionsProperty); } set { SetSource(MapControl.ScrollButtonsOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "SearchPanelOptions"), Category("Presentation")]
		public MapSearchPanelOptions SearchPanelOptions { get { return this.GetValue<MapSearchPanelOptions>(MapControl.SearchPanelOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.SearchPanelOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "SearchPanelOptions"), Category("Presentation")]
		public MarkupExtension SearchPanelOptions_Source { get { return GetSource_(MapControl.SearchPanelOptionsProperty); } set { SetSource(MapControl.SearchPanelOptionsProperty, value); } }
		/// <summary>
		/// SelectionMode, ToolTipEnabled and ToolTipTemplate carry no Category attribute, unlike
		/// the other pairs, so a property grid that groups by category shows them in its default
		/// group.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "SelectionMode")]
		public ElementSelectionMode SelectionMode { get { return this.GetValue<ElementSelectionMode>(MapControl.SelectionModeProperty, typeof(MapControl)); } set { SetValue(MapControl.SelectionModeProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "SelectionMode")]
		public MarkupExtension SelectionMode_Source { get { return GetSource_(MapControl.SelectionModeProperty); } set { SetSource(MapControl.SelectionModeProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "SelectItemsByRegionBehavior"), Category("Behavior")]
		public SelectItemsByRegionBehavior SelectItemsByRegionBehavior { get { return this.GetValue<SelectItemsByRegionBehavior>(MapControl.SelectItemsByRegionBehaviorProperty, typeof(MapControl)); } set { SetValue(MapControl.SelectItemsByRegionBehaviorProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "SelectItemsByRegionBehavior"), Category("Behavior")]
		public MarkupExtension SelectItemsByRegionBehavior_Source { get { return GetSource_(MapControl.SelectItemsByRegionBehaviorProperty); } set { SetSource(MapControl.SelectItemsByRegionBehaviorProperty, value); } }
		/// <summary>
		/// ShowSearchPanel and SearchPanelOptions are separate wrappers on separate dependency
		/// properties, so turning the panel on and configuring it are two independent entries in a
		/// style.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "ShowSearchPanel"), Category("Layout")]
		public bool ShowSearchPanel { get { return this.GetValue<bool>(MapControl.ShowSearchPanelProperty, typeof(MapControl)); } set { SetValue(MapControl.ShowSearchPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ShowSearchPanel"), Category("Layout")]
		public MarkupExtension ShowSearchPanel_Source { get { return GetSource_(MapControl.ShowSearchPanelProperty); } set { SetSource(MapControl.ShowSearchPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ToolTipEnabled")]
		public bool ToolTipEnabled { get { return this.GetValue<bool>(MapControl.ToolTipEnabledProperty, typeof(MapControl)); } set { SetValue(MapControl.ToolTipEnabledProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ToolTipEnabled")]
		public MarkupExtension ToolTipEnabled_Source { get { return GetSource_(MapControl.ToolTipEnabledProperty); } set { SetSource(MapControl.ToolTipEnabledProperty, value); } }
		/// <summary>
		/// Template members, here and in ZoomRegionTemplate, hold a DataTemplate object; a template
		/// kept in resources is assigned through the _Source form as a markup extension rather than
		/// through the value form.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "ToolTipTemplate")]
		public DataTemplate ToolTipTemplate { get { return this.GetValue<DataTemplate>(MapControl.ToolTipTemplateProperty, typeof(MapControl)); } set { SetValue(MapControl.ToolTipTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ToolTipTemplate")]
		public MarkupExtension ToolTipTemplate_Source { get { return GetSource_(MapControl.ToolTipTemplateProperty); } set { SetSource(MapControl.ToolTipTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "UseSprings"), Category("Behavior")]
		public bool UseSprings { get { return this.GetValue<bool>(MapControl.UseSpringsProperty, typeof(MapControl)); } set { SetValue(MapControl.UseSpringsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "UseSprings"), Category("Behavior")]
		public MarkupExtension UseSprings_Source { get { return GetSource_(MapControl.UseSpringsProperty); } set { SetSource(MapControl.UseSpringsProperty, value); } }
		/// <summary>
		/// ZoomLevel and CenterPoint are set the same way as the static options, so a style that
		/// sets them supplies a value for the map's view; the wrapper does not distinguish view
		/// state from configuration.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "ZoomLevel"), Category("Behavior")]
		public double ZoomLevel { get { return this.GetValue<double>(MapControl.ZoomLevelProperty, typeof(MapControl)); } set { SetValue(MapControl.ZoomLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ZoomLevel"), Category("Behavior")]
		public MarkupExtension ZoomLevel_Source { get { return GetSource_(MapControl.ZoomLevelProperty); } set { SetSource(MapControl.ZoomLevelProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ZoomRegionTemplate"), Category("Presentation")]
		public DataTemplate ZoomRegionTemplate { get { return this.GetValue<DataTemplate>(MapControl.ZoomRegionTemplateProperty, typeof(MapControl)); } set { SetValue(MapControl.ZoomRegionTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ZoomRegionTemplate"), Category("Presentation")]
		public MarkupExtension ZoomRegionTemplate_Source { get { return GetSource_(MapControl.ZoomRegionTemplateProperty); } set { SetSource(MapControl.ZoomRegionTemplateProperty, value); } }
		/// <summary>
		/// Behavior members hold an object of the given behavior type, and the value form stores
		/// that reference as assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "ZoomToRegionBehavior"), Category("Behavior")]
		public ZoomToRegionBehavior ZoomToRegionBehavior { get { return this.GetValue<ZoomToRegionBehavior>(MapControl.ZoomToRegionBehaviorProperty, typeof(MapControl)); } set { SetValue(MapControl.ZoomToRegionBehaviorProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ZoomToRegionBehavior"), Category("Behavior")]
		public MarkupExtension ZoomToRegionBehavior_Source { get { return GetSource_(MapControl.ZoomToRegionBehaviorProperty); } set { SetSource(MapControl.ZoomToRegionBehaviorProperty, value); } }
		/// <summary>
		/// To add a MapControl property, copy a pair and change the attribute name, the CLR type,
		/// the generic argument, both dependency property references and the _Source name; all of
		/// them must agree, or the description and the stored entry will name different properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(MapControl), "ZoomTrackbarOptions"), Category("Presentation")]
		public ZoomTrackbarOptions ZoomTrackbarOptions { get { return this.GetValue<ZoomTrackbarOptions>(MapControl.ZoomTrackbarOptionsProperty, typeof(MapControl)); } set { SetValue(MapControl.ZoomTrackbarOptionsProperty, value); } }
		[DXTypedStyleDescription(typeof(MapControl), "ZoomTrackbarOptions"), Category("Presentation")]
		public MarkupExtension ZoomTrackbarOptions_Source { get { return GetSource_(MapControl.ZoomTrackbarOptionsProperty); } set { SetSource(MapControl.ZoomTrackbarOptionsProperty, value); } }
	}
}
