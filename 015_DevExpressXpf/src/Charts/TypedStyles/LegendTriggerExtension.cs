/*
 * Declares Legend dependency properties as typed properties of a trigger extension, so a trigger
 * on a Legend can be written with ordinary property syntax. Each property reads through
 * GetValue<T>, passing the Legend dependency property and typeof(Legend), and writes the assigned
 * value through SetValue. These helpers are inherited from the
 * ChartNotificationElementTriggerExtension chain. Unlike the Legend style class, there are no
 * MarkupExtension _Source twins and no target-type override, and this set adds CustomItems.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Controls;
    using System.ComponentModel;
    using DevExpress.Xpf.Charts;
    using DevExpress.Xpf.TypedStyles;
	public class LegendTriggerExtension : ChartNotificationElementTriggerExtension {
		/// <summary>
		/// As in the style class, the setter hands the value to SetValue without checks of its own,
		/// so null is passed on as given.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemsSource))]
		[Category("Elements")]
		public System.Collections.IEnumerable CustomItemsSource { get { return GetValue<System.Collections.IEnumerable>(Legend.CustomItemsSourceProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemsSourceProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplate))]
		[Category("Elements")]
		public DataTemplate CustomItemTemplate { get { return GetValue<DataTemplate>(Legend.CustomItemTemplateProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItemTemplateSelector))]
		[Category("Elements")]
		public DataTemplateSelector CustomItemTemplateSelector { get { return GetValue<DataTemplateSelector>(Legend.CustomItemTemplateSelectorProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemTemplateSelectorProperty, value); } }
		/// <summary>
		/// Typed as object, so any value is accepted here without a type check.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.DockTarget))]
		[Category("Layout")]
		public object DockTarget { get { return GetValue<object>(Legend.DockTargetProperty, typeof(Legend)); } set { SetValue(Legend.DockTargetProperty, value); } }
		/// <summary>
		/// Enum, double and bool setters cast to their own type first; the cast leaves the value
		/// unchanged.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.HorizontalPosition))]
		[Category("Layout")]
		public HorizontalPosition HorizontalPosition { get { return GetValue<HorizontalPosition>(Legend.HorizontalPositionProperty, typeof(Legend)); } set { SetValue(Legend.HorizontalPositionProperty, (HorizontalPosition)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.IndentFromDiagram))]
		[Category("Layout")]
		public Thickness IndentFromDiagram { get { return GetValue<Thickness>(Legend.IndentFromDiagramProperty, typeof(Legend)); } set { SetValue(Legend.IndentFromDiagramProperty, value); } }
		/// <summary>
		/// Browsable(false) and no Category hide Items from property grids, yet it stays settable
		/// in code and markup.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Items))]
		[Browsable(false)]
		public LegendItemList Items { get { return GetValue<LegendItemList>(Legend.ItemsProperty, typeof(Legend)); } set { SetValue(Legend.ItemsProperty, value); } }
		/// <summary>
		/// Template-valued properties are grouped under Presentation and stored exactly as
		/// assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemsPanel))]
		[Category("Presentation")]
		public ItemsPanelTemplate ItemsPanel { get { return GetValue<ItemsPanelTemplate>(Legend.ItemsPanelProperty, typeof(Legend)); } set { SetValue(Legend.ItemsPanelProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemTemplate))]
		[Category("Presentation")]
		public DataTemplate ItemTemplate { get { return GetValue<DataTemplate>(Legend.ItemTemplateProperty, typeof(Legend)); } set { SetValue(Legend.ItemTemplateProperty, value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ItemVisibilityMode))]
		[Category("Elements")]
		public LegendItemVisibilityMode ItemVisibilityMode { get { return GetValue<LegendItemVisibilityMode>(Legend.ItemVisibilityModeProperty, typeof(Legend)); } set { SetValue(Legend.ItemVisibilityModeProperty, (LegendItemVisibilityMode)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MarkerMode))]
		[Category("Behavior")]
		public LegendMarkerMode MarkerMode { get { return GetValue<LegendMarkerMode>(Legend.MarkerModeProperty, typeof(Legend)); } set { SetValue(Legend.MarkerModeProperty, (LegendMarkerMode)value); } }
		/// <summary>
		/// No range check here: negative, NaN or infinite sizes reach SetValue as assigned.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentHeight))]
		[Category("Behavior")]
		public double MaxCrosshairContentHeight { get { return GetValue<double>(Legend.MaxCrosshairContentHeightProperty, typeof(Legend)); } set { SetValue(Legend.MaxCrosshairContentHeightProperty, (double)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.MaxCrosshairContentWidth))]
		[Category("Behavior")]
		public double MaxCrosshairContentWidth { get { return GetValue<double>(Legend.MaxCrosshairContentWidthProperty, typeof(Legend)); } set { SetValue(Legend.MaxCrosshairContentWidthProperty, (double)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Orientation))]
		[Category("Behavior")]
		public Orientation Orientation { get { return GetValue<Orientation>(Legend.OrientationProperty, typeof(Legend)); } set { SetValue(Legend.OrientationProperty, (Orientation)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.ReverseItems))]
		[Category("Behavior")]
		public bool ReverseItems { get { return GetValue<bool>(Legend.ReverseItemsProperty, typeof(Legend)); } set { SetValue(Legend.ReverseItemsProperty, (bool)value); } }
		/// <summary>
		/// Holds a LegendTitle reference that nothing here copies or inspects before SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Title))]
		[Category("Layout")]
		public LegendTitle Title { get { return GetValue<LegendTitle>(Legend.TitleProperty, typeof(Legend)); } set { SetValue(Legend.TitleProperty, value); } }
		/// <summary>
		/// EditorBrowsable(Never) together with Browsable(false) hide this from IntelliSense and
		/// property grids without disabling it.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.UseCheckBoxes))]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Category("Behavior")]
		public bool UseCheckBoxes { get { return GetValue<bool>(Legend.UseCheckBoxesProperty, typeof(Legend)); } set { SetValue(Legend.UseCheckBoxesProperty, (bool)value); } }
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.VerticalPosition))]
		[Category("Layout")]
		public VerticalPosition VerticalPosition { get { return GetValue<VerticalPosition>(Legend.VerticalPositionProperty, typeof(Legend)); } set { SetValue(Legend.VerticalPositionProperty, (VerticalPosition)value); } }
		/// <summary>
		/// bool? keeps null as its own state, read back through GetValue&lt;bool?&gt; rather than
		/// collapsed to false.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.Visible))]
		[Category("Behavior")]
		public System.Nullable<bool> Visible { get { return GetValue<System.Nullable<bool>>(Legend.VisibleProperty, typeof(Legend)); } set { SetValue(Legend.VisibleProperty, (System.Nullable<bool>)value); } }
		/// <summary>
		/// CustomItems is the one property here with no counterpart in the Legend style class. It
		/// holds a CustomLegendItemCollection under Elements and is assigned as a whole object
		/// through SetValue, alongside CustomItemsSource in the same category.
		/// </summary>
		[DXTypedStyleDescription(typeof(Legend), nameof(Legend.CustomItems))]
		[Category("Elements")]
		public CustomLegendItemCollection CustomItems { get { return GetValue<CustomLegendItemCollection>(Legend.CustomItemsProperty, typeof(Legend)); } set { SetValue(Legend.CustomItemsProperty, value); } }
	}
}
