#pragma warning disable 1570, 1591
using System;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region XYDiagram2DTriggerExtension

	/// <summary>
	/// A typed trigger extension for XYDiagram2D properties. It inherits the members of
	/// Diagram2DTriggerExtension. Every getter passes typeof(XYDiagram2D) as the owner type, so the
	/// accessors here assume the element is an XYDiagram2D. Unlike the style classes, this class
	/// has no "_Source" accessors.
	/// </summary>
	public class XYDiagram2DTriggerExtension : Diagram2DTriggerExtension {
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.AllowSeriesBitmapCaching"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "AllowSeriesBitmapCaching")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "AllowSeriesBitmapCaching")]
		public bool AllowSeriesBitmapCaching {
			// The getter passes both the dependency property and its owner type, but the setter
			// passes only the property and the value. When adding an accessor, keep the owner type
			// in the getter.
			get { return GetValue<bool>(XYDiagram2D.AllowSeriesBitmapCachingProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.AllowSeriesBitmapCachingProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.AxisX"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "AxisX")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "AxisX")]
		public AxisX2D AxisX {
			get { return GetValue<AxisX2D>(XYDiagram2D.AxisXProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.AxisXProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.AxisY"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "AxisY")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "AxisY")]
		public AxisY2D AxisY {
			get { return GetValue<AxisY2D>(XYDiagram2D.AxisYProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.AxisYProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.BarDistance"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "BarDistance")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistance")]
		public double BarDistance {
			get { return GetValue<double>(XYDiagram2D.BarDistanceProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.BarDistanceProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.BarDistanceFixed"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "BarDistanceFixed")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "BarDistanceFixed")]
		public int BarDistanceFixed {
			get { return GetValue<int>(XYDiagram2D.BarDistanceFixedProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.BarDistanceFixedProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.CrosshairBorderBrush"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "CrosshairBorderBrush")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairBorderBrush")]
		public System.Windows.Media.Brush CrosshairBorderBrush {
			get { return GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairBorderBrushProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.CrosshairBorderBrushProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.CrosshairEmptySeriesLabelTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "CrosshairEmptySeriesLabelTemplate")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairEmptySeriesLabelTemplate")]
		public System.Windows.DataTemplate CrosshairEmptySeriesLabelTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.CrosshairEmptySeriesLabelTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.CrosshairPopupBackground"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "CrosshairPopupBackground")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairPopupBackground")]
		public System.Windows.Media.Brush CrosshairPopupBackground {
			get { return GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairPopupBackgroundProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.CrosshairPopupBackgroundProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.CrosshairSeriesLabelForeground"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "CrosshairSeriesLabelForeground")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelForeground")]
		public System.Windows.Media.Brush CrosshairSeriesLabelForeground {
			get { return GetValue<System.Windows.Media.Brush>(XYDiagram2D.CrosshairSeriesLabelForegroundProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.CrosshairSeriesLabelForegroundProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.CrosshairSeriesLabelTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "CrosshairSeriesLabelTemplate")), inherited:False, important:False|
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "CrosshairSeriesLabelTemplate")]
		public System.Windows.DataTemplate CrosshairSeriesLabelTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.CrosshairSeriesLabelTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.CrosshairSeriesLabelTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.DefaultPane"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "DefaultPane")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "DefaultPane")]
		public Pane DefaultPane {
			get { return GetValue<Pane>(XYDiagram2D.DefaultPaneProperty,typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.DefaultPaneProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.DependentAxesYRange"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "DependentAxesYRange")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "DependentAxesYRange")]
		public System.Nullable<bool> DependentAxesYRange {
			// The value is a nullable bool, so null is a third state that is kept apart from true
			// and false.
			get { return GetValue<System.Nullable<bool>>(XYDiagram2D.DependentAxesYRangeProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.DependentAxesYRangeProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.Elements"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "Elements")), inherited:False, important:False|
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "Elements")]
		public System.Collections.ObjectModel.ObservableCollection<Object> Elements {
			// The setter replaces the whole collection value held for ElementsProperty. It does
			// not add items to an existing collection.
			get { return GetValue<System.Collections.ObjectModel.ObservableCollection<Object>>(XYDiagram2D.ElementsProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.ElementsProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.EnableAxisXNavigation"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "EnableAxisXNavigation")), inherited:False, important:False|
		/// </summary>
		[Category("Navigation")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisXNavigation")]
		public bool EnableAxisXNavigation {
			get { return GetValue<bool>(XYDiagram2D.EnableAxisXNavigationProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.EnableAxisXNavigationProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.EnableAxisYNavigation"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "EnableAxisYNavigation")), inherited:False, important:False|
		/// </summary>
		[Category("Navigation")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "EnableAxisYNavigation")]
		public bool EnableAxisYNavigation {
			get { return GetValue<bool>(XYDiagram2D.EnableAxisYNavigationProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.EnableAxisYNavigationProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.EqualBarWidth"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "EqualBarWidth")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "EqualBarWidth")]
		public bool EqualBarWidth {
			get { return GetValue<bool>(XYDiagram2D.EqualBarWidthProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.EqualBarWidthProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.InvertedStep"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "InvertedStep")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "InvertedStep")]
		public bool InvertedStep {
			get { return GetValue<bool>(XYDiagram2D.InvertedStepProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.InvertedStepProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.LabelsResolveOverlappingMinIndent"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "LabelsResolveOverlappingMinIndent")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "LabelsResolveOverlappingMinIndent")]
		public int LabelsResolveOverlappingMinIndent {
			get { return GetValue<int>(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.LabelsResolveOverlappingMinIndentProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.NavigationOptions"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "NavigationOptions")), inherited:False, important:False|
		/// </summary>
		[Category("Navigation")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "NavigationOptions")]
		public NavigationOptions NavigationOptions {
			get { return GetValue<NavigationOptions>(XYDiagram2D.NavigationOptionsProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.NavigationOptionsProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.PaneItemsSource"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "PaneItemsSource")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemsSource")]
		public System.Collections.IEnumerable PaneItemsSource {
			get { return GetValue<System.Collections.IEnumerable>(XYDiagram2D.PaneItemsSourceProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PaneItemsSourceProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.PaneItemTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "PaneItemTemplate")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplate")]
		public System.Windows.DataTemplate PaneItemTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.PaneItemTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PaneItemTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.PaneItemTemplateSelector"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "PaneItemTemplateSelector")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "PaneItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector PaneItemTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.PaneItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PaneItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.PaneOrientation"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "PaneOrientation")), inherited:False, important:False|
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "PaneOrientation")]
		public System.Windows.Controls.Orientation PaneOrientation {
			get { return GetValue<System.Windows.Controls.Orientation>(XYDiagram2D.PaneOrientationProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PaneOrientationProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.PanesPanel"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "PanesPanel")), inherited:False, important:False|
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "PanesPanel")]
		public System.Windows.Controls.ItemsPanelTemplate PanesPanel {
			get { return GetValue<System.Windows.Controls.ItemsPanelTemplate>(XYDiagram2D.PanesPanelProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PanesPanelProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.Rotated"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "Rotated")), inherited:False, important:False|
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "Rotated")]
		public bool Rotated {
			get { return GetValue<bool>(XYDiagram2D.RotatedProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.RotatedProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisXItemsSource"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisXItemsSource")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemsSource")]
		public System.Collections.IEnumerable SecondaryAxisXItemsSource {
			get { return GetValue<System.Collections.IEnumerable>(XYDiagram2D.SecondaryAxisXItemsSourceProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisXItemsSourceProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisXItemTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisXItemTemplate")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplate")]
		public System.Windows.DataTemplate SecondaryAxisXItemTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.SecondaryAxisXItemTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisXItemTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisXItemTemplateSelector"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisXItemTemplateSelector")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisXItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector SecondaryAxisXItemTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisXItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisYItemsSource"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisYItemsSource")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemsSource")]
		public System.Collections.IEnumerable SecondaryAxisYItemsSource {
			get { return GetValue<System.Collections.IEnumerable>(XYDiagram2D.SecondaryAxisYItemsSourceProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisYItemsSourceProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisYItemTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisYItemTemplate")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplate")]
		public System.Windows.DataTemplate SecondaryAxisYItemTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.SecondaryAxisYItemTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisYItemTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxisYItemTemplateSelector"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxisYItemTemplateSelector")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxisYItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector SecondaryAxisYItemTemplateSelector {
			get { return GetValue<System.Windows.Controls.DataTemplateSelector>(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxisYItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SelectionTemplate"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SelectionTemplate")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SelectionTemplate")]
		public System.Windows.DataTemplate SelectionTemplate {
			get { return GetValue<System.Windows.DataTemplate>(XYDiagram2D.SelectionTemplateProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SelectionTemplateProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.ElementType"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "ElementType")), inherited:False, important:False|
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram2D), "ElementType")]
		public XYDiagram2DElementType ElementType {
			get { return GetValue<XYDiagram2DElementType>(XYDiagram2D.ElementTypeProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.ElementTypeProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.IndicatorAxisY"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "IndicatorAxisY")), inherited:False, important:False|
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorAxisY")]
		[Category("Layout")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public SecondaryAxisY2D IndicatorAxisY {
			get { return GetValue<SecondaryAxisY2D>(XYDiagram2D.IndicatorAxisYProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.IndicatorAxisYProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.IndicatorPane"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "IndicatorPane")), inherited:False, important:False|
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram2D), "IndicatorPane")]
		[Category("Layout")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public Pane IndicatorPane {
			get { return GetValue<Pane>(XYDiagram2D.IndicatorPaneProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.IndicatorPaneProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SeriesAxisX"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SeriesAxisX")), inherited:False, important:False|
		/// </summary>
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisX")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public SecondaryAxisX2D SeriesAxisX {
			get { return GetValue<SecondaryAxisX2D>(XYDiagram2D.SeriesAxisXProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SeriesAxisXProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SeriesAxisY"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SeriesAxisY")), inherited:False, important:False|
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesAxisY")]
		public SecondaryAxisY2D SeriesAxisY {
			get { return GetValue<SecondaryAxisY2D>(XYDiagram2D.SeriesAxisYProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SeriesAxisYProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SeriesPane"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SeriesPane")), inherited:False, important:False|
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SeriesPane")]
		public Pane SeriesPane {
			get { return GetValue<Pane>(XYDiagram2D.SeriesPaneProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SeriesPaneProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.ActualPanes"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "ActualPanes")), inherited:False, important:False|
		/// </summary>
		[DXTypedStyleDescription(typeof(XYDiagram2D), "ActualPanes")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public System.Collections.ObjectModel.ObservableCollection<Pane> ActualPanes {
			get { return GetValue<System.Collections.ObjectModel.ObservableCollection<Pane>>(XYDiagram2D.ActualPanesProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.ActualPanesProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.Panes"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "Panes")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "Panes")]
		public PaneCollection Panes {
			// As with Elements, assigning here sets the whole PaneCollection value. The same holds
			// for SecondaryAxesX and SecondaryAxesY below.
			get { return GetValue<PaneCollection>(XYDiagram2D.PanesProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.PanesProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxesX"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxesX")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxesX")]
		public SecondaryAxisXCollection SecondaryAxesX {
			get { return GetValue<SecondaryAxisXCollection>(XYDiagram2D.SecondaryAxesXProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxesXProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="XYDiagram2D.SecondaryAxesY"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(XYDiagram2D)) && (m.Name == "SecondaryAxesY")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(XYDiagram2D), "SecondaryAxesY")]
		public SecondaryAxisYCollection SecondaryAxesY {
			get { return GetValue<SecondaryAxisYCollection>(XYDiagram2D.SecondaryAxesYProperty, typeof(XYDiagram2D)); }
			set { SetValue(XYDiagram2D.SecondaryAxesYProperty, value); }
		}
	}

	#endregion
	#region VisualContainerStyle

	/// <summary>
	/// A style for VisualContainer. Each property comes in a pair: a typed value accessor and a
	/// "_Source" accessor that takes a markup extension. Both members of a pair address the same
	/// dependency property.
	/// </summary>
	public class VisualContainerStyle : ChartElementBaseStyle {
		/// <summary>
		/// The target type must agree with the owner type passed to GetValue in this class, which
		/// is VisualContainer. If it is changed here, every accessor below must be changed with it.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(VisualContainer);
		}
		/// <summary>
		/// Provides access to the <see cref="VisualContainer.Diagram"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(VisualContainer)) && (m.Name == "Diagram")), inherited:False, important:False|
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(VisualContainer), "Diagram")]
		public Diagram Diagram { get { return GetValue<Diagram>(VisualContainer.DiagramProperty, typeof(VisualContainer)); } set { SetValue(VisualContainer.DiagramProperty, value); } }
		/// <summary>
		/// Provides access to the <see cref="VisualContainer.Diagram"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(VisualContainer)) && (m.Name == "Diagram")), inherited:False, important:False|
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(VisualContainer), "Diagram")]
		public System.Windows.Markup.MarkupExtension Diagram_Source { get { return GetSource_(VisualContainer.DiagramProperty); } set { SetSource(VisualContainer.DiagramProperty, value); } }
	}

	#endregion
	#region VisualContainerTriggerExtension

	/// <summary>
	/// The trigger counterpart of VisualContainerStyle. It has no GetTargetType override and no
	/// "_Source" members, so only typed values can be given here.
	/// </summary>
	public class VisualContainerTriggerExtension : ChartElementBaseTriggerExtension {
		/// <summary>
		/// Provides access to the <see cref="VisualContainer.Diagram"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(VisualContainer)) && (m.Name == "Diagram")), inherited:False, important:False|
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(VisualContainer), "Diagram")]
		public Diagram Diagram { get { return GetValue<Diagram>(VisualContainer.DiagramProperty, typeof(VisualContainer)); } set { SetValue(VisualContainer.DiagramProperty, value); } }
	}

	#endregion
	#region AreaSeries3DStyle

	/// <summary>
	/// A style for AreaSeries3D, built on XYSeries3DStyle. Its accessors use AreaSeries3D
	/// dependency properties, and the derived styles below reuse them unchanged.
	/// </summary>
	public class AreaSeries3DStyle : XYSeries3DStyle {
		protected override Type GetTargetType() {
			return typeof(AreaSeries3D);
		}
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.AreaWidth"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "AreaWidth")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "AreaWidth")]
		public double AreaWidth { get { return GetValue<double>(AreaSeries3D.AreaWidthProperty, typeof(AreaSeries3D)); } set { SetValue(AreaSeries3D.AreaWidthProperty, value); } }
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.AreaWidth"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "AreaWidth")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "AreaWidth")]
		public System.Windows.Markup.MarkupExtension AreaWidth_Source { get { return GetSource_(AreaSeries3D.AreaWidthProperty); } set { SetSource(AreaSeries3D.AreaWidthProperty, value); } }
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.Material"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "Material")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "Material")]
		public System.Windows.Media.Media3D.Material Material { get { return GetValue<System.Windows.Media.Media3D.Material>(AreaSeries3D.MaterialProperty, typeof(AreaSeries3D)); } set { SetValue(AreaSeries3D.MaterialProperty, value); } }
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.Material"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "Material")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "Material")]
		public System.Windows.Markup.MarkupExtension Material_Source { get { return GetSource_(AreaSeries3D.MaterialProperty); } set { SetSource(AreaSeries3D.MaterialProperty, value); } }
	}

	#endregion
	#region AreaSeries3DTriggerExtension

	/// <summary>
	/// The trigger counterpart of AreaSeries3DStyle. It offers typed AreaWidth and Material only,
	/// with no "_Source" members.
	/// </summary>
	public class AreaSeries3DTriggerExtension : XYSeries3DTriggerExtension {
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.AreaWidth"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "AreaWidth")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "AreaWidth")]
		public double AreaWidth { get { return GetValue<double>(AreaSeries3D.AreaWidthProperty, typeof(AreaSeries3D)); } set { SetValue(AreaSeries3D.AreaWidthProperty, value); } }
		/// <summary>
		/// Provides access to the <see cref="AreaSeries3D.Material"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaSeries3D)) && (m.Name == "Material")), inherited:False, important:False|
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(AreaSeries3D), "Material")]
		public System.Windows.Media.Media3D.Material Material { get { return GetValue<System.Windows.Media.Media3D.Material>(AreaSeries3D.MaterialProperty, typeof(AreaSeries3D)); } set { SetValue(AreaSeries3D.MaterialProperty, value); } }
	}

	#endregion
	#region AreaStackedSeries3DStyle

	/// <summary>
	/// Only the target type changes here. The inherited AreaWidth and Material accessors still
	/// address the AreaSeries3D dependency properties.
	/// </summary>
	public class AreaStackedSeries3DStyle : AreaSeries3DStyle {
		protected override Type GetTargetType() {
			return typeof(AreaStackedSeries3D);
		}
	}

	#endregion
	#region AreaStackedSeries3DTriggerExtension

	/// <summary>
	/// This class is empty on purpose. It gives stacked 3D area series their own trigger type while
	/// inheriting the AreaWidth and Material accessors.
	/// </summary>
	public class AreaStackedSeries3DTriggerExtension : AreaSeries3DTriggerExtension { }

	#endregion
	#region AreaFullStackedSeries3DStyle

	/// <summary>
	/// This style narrows the target to AreaFullStackedSeries3D. It adds the PercentOptions pair
	/// and keeps the inherited area accessors.
	/// </summary>
	public class AreaFullStackedSeries3DStyle : AreaStackedSeries3DStyle {
		protected override Type GetTargetType() {
			return typeof(AreaFullStackedSeries3D);
		}
		/// <summary>
		/// Provides access to the <see cref="AreaFullStackedSeries3D.PercentOptions"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaFullStackedSeries3D)) && (m.Name == "PercentOptions")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries3D), "PercentOptions")]
		public PercentOptions PercentOptions {
			get { return GetValue<PercentOptions>(AreaFullStackedSeries3D.PercentOptionsProperty, typeof(AreaFullStackedSeries3D)); }
			set { SetValue(AreaFullStackedSeries3D.PercentOptionsProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="AreaFullStackedSeries3D.PercentOptions"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaFullStackedSeries3D)) && (m.Name == "PercentOptions")), inherited:False, important:False|
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries3D), "PercentOptions")]
		public System.Windows.Markup.MarkupExtension PercentOptions_Source { get { return GetSource_(AreaFullStackedSeries3D.PercentOptionsProperty); } set { SetSource(AreaFullStackedSeries3D.PercentOptionsProperty, value); } }
	}

	#endregion
	#region AreaFullStackedSeries3DTriggerExtension

	/// <summary>
	/// The trigger counterpart for full-stacked 3D area series. It repeats the obsolete, hidden
	/// PercentOptions accessor with typed values only.
	/// </summary>
	public class AreaFullStackedSeries3DTriggerExtension : AreaStackedSeries3DTriggerExtension {
		/// <summary>
		/// Provides access to the <see cref="AreaFullStackedSeries3D.PercentOptions"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(AreaFullStackedSeries3D)) && (m.Name == "PercentOptions")), inherited:False, important:False|
		/// </summary>
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(AreaFullStackedSeries3D), "PercentOptions")]
		public PercentOptions PercentOptions {
			get { return GetValue<PercentOptions>(AreaFullStackedSeries3D.PercentOptionsProperty, typeof(AreaFullStackedSeries3D)); }
			set { SetValue(AreaFullStackedSeries3D.PercentOptionsProperty, value); }
		}
	}

	#endregion
	#region BarStackedSeries2DStyle

	/// <summary>
	/// A style for BarStackedSeries2D, built on BarSeries2DStyle. It adds the TotalLabel pair,
	/// which addresses BarStackedSeries2D.TotalLabelProperty.
	/// </summary>
	public class BarStackedSeries2DStyle : BarSeries2DStyle {
		protected override Type GetTargetType() {
			return typeof(BarStackedSeries2D);
		}
		/// <summary>
		/// Provides access to the <see cref="BarStackedSeries2D.TotalLabel"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(BarStackedSeries2D)) && (m.Name == "TotalLabel")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(BarStackedSeries2D), "TotalLabel")]
		public StackedBarTotalLabel TotalLabel {
			get { return GetValue<StackedBarTotalLabel>(BarStackedSeries2D.TotalLabelProperty, typeof(BarStackedSeries2D)); }
			set { SetValue(BarStackedSeries2D.TotalLabelProperty, value); }
		}
		/// <summary>
		/// Provides access to the <see cref="BarStackedSeries2D.TotalLabel"/> property's value.|LINQ:_property:(), conditions:((m.Type == typeof(BarStackedSeries2D)) && (m.Name == "TotalLabel")), inherited:False, important:False|
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(BarStackedSeries2D), "TotalLabel")]
		public System.Windows.Markup.MarkupExtension TotalLabel_Source { get { return GetSource_(BarStackedSeries2D.TotalLabelProperty); } set { SetSource(BarStackedSeries2D.TotalLabelProperty, value); } }
	}

	#endregion
}
#pragma warning restore 1570, 1591
