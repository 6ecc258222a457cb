/*
 * Exposes Legend dependency properties as typed properties of a style class, so a Legend style can
 * be written with ordinary property syntax. Each property comes in a pair. The typed one reads
 * through GetValue<T>, passing the Legend dependency property and typeof(Legend), and writes
 * through SetValue. Its _Source twin, of type MarkupExtension, routes the same dependency property
 * through GetSource_ and SetSource instead. GetTargetType names Legend as the element type, and
 * the inherited base chain supplies the four accessor helpers. The attributes on each pair only
 * shape how tools list and describe it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Controls;
    using System.ComponentModel;
    using DevExpress.Xpf.Charts;
    using DevExpress.Xpf.TypedStyles;
    public class LegendStyle : ChartNotificationElementStyle {
        /// <summary>
        /// Returns Legend as the target type. Every property below is keyed by a Legend dependency
        /// property, so this type and those keys must stay in agreement.
        /// </summary>
        protected override Type GetTargetType() { return typeof(Legend); }
		/// <summary>
		/// The getter asks GetValue for Legend.CustomItemsSourceProperty as an IEnumerable with
		/// typeof(Legend) as the owner. The setter hands whatever is assigned to SetValue with no
		/// check of its own. DXTypedStyleDescription points at the Legend member of the same name,
		/// and Category files it under Elements.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemsSource))]
		[Category("Elements")]
		public System.Collections.IEnumerable CustomItemsSource { get { return GetValue<System.Collections.IEnumerable>(Legend.CustomItemsSourceProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemsSourceProperty, value); } }
		/// <summary>
		/// MarkupExtension twin for the same dependency property, for values supplied by an
		/// extension such as a binding rather than a literal. The getter reads it back through
		/// GetSource_, and the setter passes it to SetSource, not SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemsSource))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension CustomItemsSource_Source { get { return GetSource_(Legend.CustomItemsSourceProperty); } set { SetSource(Legend.CustomItemsSourceProperty, value); } }
		/// <summary>
		/// Same typed/_Source pattern for a DataTemplate. CustomItemTemplate and
		/// CustomItemTemplateSelector use separate dependency properties, so setting one here does
		/// not touch the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplate))]
		[Category("Elements")]
		public DataTemplate CustomItemTemplate { get { return GetValue<DataTemplate>(Legend.CustomItemTemplateProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplate))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension CustomItemTemplate_Source { get { return GetSource_(Legend.CustomItemTemplateProperty); } set { SetSource(Legend.CustomItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplateSelector))]
		[Category("Elements")]
		public DataTemplateSelector CustomItemTemplateSelector { get { return GetValue<DataTemplateSelector>(Legend.CustomItemTemplateSelectorProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemTemplateSelectorProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplateSelector))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension CustomItemTemplateSelector_Source { get { return GetSource_(Legend.CustomItemTemplateSelectorProperty); } set { SetSource(Legend.CustomItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// DockTarget is typed as object, so the getter uses GetValue&lt;object&gt; and the setter
		/// accepts any value; this class performs no type check.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.DockTarget))]
		[Category("Layout")]
		public object DockTarget { get { return GetValue<object>(Legend.DockTargetProperty, typeof(Legend)); } set { SetValue(Legend.DockTargetProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.DockTarget))]
		[Category("Layout")]
		public System.Windows.Markup.MarkupExtension DockTarget_Source { get { return GetSource_(Legend.DockTargetProperty); } set { SetSource(Legend.DockTargetProperty, value); } }
		/// <summary>
		/// Enum, double and bool setters cast the value to its own type before SetValue. The cast
		/// is an identity conversion and leaves the value unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.HorizontalPosition))]
		[Category("Layout")]
		public HorizontalPosition HorizontalPosition { get { return GetValue<HorizontalPosition>(Legend.HorizontalPositionProperty, typeof(Legend)); } set { SetValue(Legend.HorizontalPositionProperty, (HorizontalPosition)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.HorizontalPosition))]
		[Category("Layout")]
		public System.Windows.Markup.MarkupExtension HorizontalPosition_Source { get { return GetSource_(Legend.HorizontalPositionProperty); } set { SetSource(Legend.HorizontalPositionProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.IndentFromDiagram))]
		[Category("Layout")]
		public Thickness IndentFromDiagram { get { return GetValue<Thickness>(Legend.IndentFromDiagramProperty, typeof(Legend)); } set { SetValue(Legend.IndentFromDiagramProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.IndentFromDiagram))]
		[Category("Layout")]
		public System.Windows.Markup.MarkupExtension IndentFromDiagram_Source { get { return GetSource_(Legend.IndentFromDiagramProperty); } set { SetSource(Legend.IndentFromDiagramProperty, value); } }
		/// <summary>
		/// Browsable(false) keeps Items and its _Source twin out of property grids and gives them
		/// no Category, but both stay settable from code and markup.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Items))]
		[Browsable(false)]
		public LegendItemList Items { get { return GetValue<LegendItemList>(Legend.ItemsProperty, typeof(Legend)); } set { SetValue(Legend.ItemsProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Items))]
		[Browsable(false)]
		public System.Windows.Markup.MarkupExtension Items_Source { get { return GetSource_(Legend.ItemsProperty); } set { SetSource(Legend.ItemsProperty, value); } }
		/// <summary>
		/// ItemsPanel and ItemTemplate form the Presentation group. Both hold templates that go to
		/// SetValue exactly as assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemsPanel))]
		[Category("Presentation")]
		public ItemsPanelTemplate ItemsPanel { get { return GetValue<ItemsPanelTemplate>(Legend.ItemsPanelProperty, typeof(Legend)); } set { SetValue(Legend.ItemsPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemsPanel))]
		[Category("Presentation")]
		public System.Windows.Markup.MarkupExtension ItemsPanel_Source { get { return GetSource_(Legend.ItemsPanelProperty); } set { SetSource(Legend.ItemsPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemTemplate))]
		[Category("Presentation")]
		public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(Legend.ItemTemplateProperty, typeof(Legend)); } set { SetValue(Legend.ItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemTemplate))]
		[Category("Presentation")]
		public System.Windows.Markup.MarkupExtension ItemTemplate_Source { get { return GetSource_(Legend.ItemTemplateProperty); } set { SetSource(Legend.ItemTemplateProperty, value); } }
		/// <summary>
		/// ItemVisibilityMode sits under Elements rather than Behavior. Category only affects
		/// grouping in tools and has no effect at run time.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemVisibilityMode))]
		[Category("Elements")]
		public LegendItemVisibilityMode ItemVisibilityMode { get { return GetValue<LegendItemVisibilityMode>(Legend.ItemVisibilityModeProperty, typeof(Legend)); } set { SetValue(Legend.ItemVisibilityModeProperty, (LegendItemVisibilityMode)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemVisibilityMode))]
		[Category("Elements")]
		public System.Windows.Markup.MarkupExtension ItemVisibilityMode_Source { get { return GetSource_(Legend.ItemVisibilityModeProperty); } set { SetSource(Legend.ItemVisibilityModeProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MarkerMode))]
		[Category("Behavior")]
		public LegendMarkerMode MarkerMode { get { return GetValue<LegendMarkerMode>(Legend.MarkerModeProperty, typeof(Legend)); } set { SetValue(Legend.MarkerModeProperty, (LegendMarkerMode)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MarkerMode))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension MarkerMode_Source { get { return GetSource_(Legend.MarkerModeProperty); } set { SetSource(Legend.MarkerModeProperty, value); } }
		/// <summary>
		/// The two crosshair size limits are plain doubles with no range check in this class.
		/// Negative, NaN or infinite values reach SetValue untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentHeight))]
		[Category("Behavior")]
		public double MaxCrosshairContentHeight { get { return GetValue<double>(Legend.MaxCrosshairContentHeightProperty, typeof(Legend)); } set { SetValue(Legend.MaxCrosshairContentHeightProperty, (double)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentHeight))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension MaxCrosshairContentHeight_Source { get { return GetSource_(Legend.MaxCrosshairContentHeightProperty); } set { SetSource(Legend.MaxCrosshairContentHeightProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentWidth))]
		[Category("Behavior")]
		public double MaxCrosshairContentWidth { get { return GetValue<double>(Legend.MaxCrosshairContentWidthProperty, typeof(Legend)); } set { SetValue(Legend.MaxCrosshairContentWidthProperty, (double)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentWidth))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension MaxCrosshairContentWidth_Source { get { return GetSource_(Legend.MaxCrosshairContentWidthProperty); } set { SetSource(Legend.MaxCrosshairContentWidthProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Orientation))]
		[Category("Behavior")]
		public Orientation Orientation { get { return GetValue<Orientation>(Legend.OrientationProperty, typeof(Legend)); } set { SetValue(Legend.OrientationProperty, (Orientation)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Orientation))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension Orientation_Source { get { return GetSource_(Legend.OrientationProperty); } set { SetSource(Legend.OrientationProperty, value); } }
		/// <summary>
		/// ReverseItems is a non-nullable bool, so its getter can only yield true or false, unlike
		/// Visible below.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ReverseItems))]
		[Category("Behavior")]
		public bool ReverseItems { get { return GetValue<bool>(Legend.ReverseItemsProperty, typeof(Legend)); } set { SetValue(Legend.ReverseItemsProperty, (bool)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ReverseItems))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension ReverseItems_Source { get { return GetSource_(Legend.ReverseItemsProperty); } set { SetSource(Legend.ReverseItemsProperty, value); } }
		/// <summary>
		/// Title holds a LegendTitle object. This class neither copies nor inspects it before
		/// passing it to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Title))]
		[Category("Layout")]
		public LegendTitle Title { get { return GetValue<LegendTitle>(Legend.TitleProperty, typeof(Legend)); } set { SetValue(Legend.TitleProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Title))]
		[Category("Layout")]
		public System.Windows.Markup.MarkupExtension Title_Source { get { return GetSource_(Legend.TitleProperty); } set { SetSource(Legend.TitleProperty, value); } }
		/// <summary>
		/// EditorBrowsable(Never) together with Browsable(false) hide UseCheckBoxes from
		/// IntelliSense and property grids, though it remains a working public property. Its
		/// _Source twin below is hidden the same way.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.UseCheckBoxes))]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Behavior")]
		public bool UseCheckBoxes { get { return GetValue<bool>(Legend.UseCheckBoxesProperty, typeof(Legend)); } set { SetValue(Legend.UseCheckBoxesProperty, (bool)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.UseCheckBoxes))]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension UseCheckBoxes_Source { get { return GetSource_(Legend.UseCheckBoxesProperty); } set { SetSource(Legend.UseCheckBoxesProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.VerticalPosition))]
		[Category("Layout")]
		public VerticalPosition VerticalPosition { get { return GetValue<VerticalPosition>(Legend.VerticalPositionProperty, typeof(Legend)); } set { SetValue(Legend.VerticalPositionProperty, (VerticalPosition)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.VerticalPosition))]
		[Category("Layout")]
		public System.Windows.Markup.MarkupExtension VerticalPosition_Source { get { return GetSource_(Legend.VerticalPositionProperty); } set { SetSource(Legend.VerticalPositionProperty, value); } }
		/// <summary>
		/// Visible is bool?, so null is a third state distinct from false. The getter reads it with
		/// GetValue&lt;bool?&gt;, and the setter passes null through unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Visible))]
		[Category("Behavior")]
		public System.Nullable<bool> Visible { get { return GetValue<System.Nullable<bool>>(Legend.VisibleProperty, typeof(Legend)); } set { SetValue(Legend.VisibleProperty, (System.Nullable<bool>)value); } }
		/// <summary>
		/// Last _Source twin. Like the others, it bypasses the typed path and stores a
		/// MarkupExtension for VisibleProperty through SetSource.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Visible))]
		[Category("Behavior")]
		public System.Windows.Markup.MarkupExtension Visible_Source { get { return GetSource_(Legend.VisibleProperty); } set { SetSource(Legend.VisibleProperty, value); } }
    }
}
