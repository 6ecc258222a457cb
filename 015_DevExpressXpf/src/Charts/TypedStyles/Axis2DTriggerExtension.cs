/*
 * Exposes the settings of a 2D chart axis as typed CLR properties on a trigger extension, each
 * with a compile-time type instead of a raw dependency-property reference. Every property follows
 * one pattern: the getter calls the inherited GetValue<T> with an Axis2D dependency property and
 * typeof(Axis2D) as owner, and the setter calls SetValue with that same dependency property. The
 * class keeps no fields of its own. Category is the System.ComponentModel grouping that property
 * grids read. The Obsolete, Browsable and EditorBrowsable attributes hide older settings that can
 * still be assigned.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Collections;
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Controls;
	using DevExpress.Xpf.Charts;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;		

	/// <summary>
	/// Base for AxisX2DTriggerExtension, which adds the X-axis scale options; every property below
	/// forwards to the inherited accessors keyed on an Axis2D dependency property.
	/// </summary>
	public class Axis2DTriggerExtension : AxisTriggerExtension
	{
		#region Properties
		[Category("Layout")]
		[DXTypedStyleDescription(typeof(Axis2D), "Alignment")]
		public AxisAlignment Alignment
		{
			// The type argument fixes the CLR type handed back, here AxisAlignment; typeof(Axis2D)
			// is passed as the owner of the dependency property, the same owner every getter in
			// this class passes.
			get { return GetValue<AxisAlignment>(Axis2D.AlignmentProperty, typeof(Axis2D)); }
			// Keyed on the same dependency property the getter reads; each getter and setter pair
			// in this class has to name one property, or a value written here would be read back
			// from another key.
			set { SetValue(Axis2D.AlignmentProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "AutoScaleBreaks")]
		public AutoScaleBreaks AutoScaleBreaks
		{
			get { return GetValue<AutoScaleBreaks>(Axis2D.AutoScaleBreaksProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.AutoScaleBreaksProperty, value); }
		}
		[Category("Brushes")]
		[DXTypedStyleDescription(typeof(Axis2D), "Brush")]
		public Brush Brush
		{
			get { return GetValue<Brush>(Axis2D.BrushProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.BrushProperty, value); }
		}
		/// <summary>
		/// Constant lines behind the series are described by three separate settings, an items
		/// source, a DataTemplate and a DataTemplateSelector, each with its own dependency
		/// property, so a trigger can replace any one of them alone.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineBehindItemsSource")]
		public IEnumerable ConstantLineBehindItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.ConstantLineBehindItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineBehindItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineBehindItemTemplate")]
		public DataTemplate ConstantLineBehindItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.ConstantLineBehindItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineBehindItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineBehindItemTemplateSelector")]
		public DataTemplateSelector ConstantLineBehindItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.ConstantLineBehindItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineBehindItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Mirrors the behind triplet above for constant lines drawn in front, using the InFront
		/// dependency properties.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineInFrontItemsSource")]
		public IEnumerable ConstantLineInFrontItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.ConstantLineInFrontItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineInFrontItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineInFrontItemTemplate")]
		public DataTemplate ConstantLineInFrontItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.ConstantLineInFrontItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineInFrontItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLineInFrontItemTemplateSelector")]
		public DataTemplateSelector ConstantLineInFrontItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.ConstantLineInFrontItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLineInFrontItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Its Pattern and Visibility members are the replacements named by the obsolete
		/// CrosshairLabelPattern and CrosshairLabelVisibility messages below.
		/// </summary>
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(Axis2D), "CrosshairAxisLabelOptions")]
		public CrosshairAxisLabelOptions CrosshairAxisLabelOptions
		{
			get { return GetValue<CrosshairAxisLabelOptions>(Axis2D.CrosshairAxisLabelOptionsProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CrosshairAxisLabelOptionsProperty, value); }
		}
		#region Obsolete 13.2
		/// <summary>
		/// The second Obsolete argument is false, so code that uses this property compiles with a
		/// warning rather than an error. Browsable(false) hides it from property grids and
		/// EditorBrowsable Never hides it from IntelliSense, yet the getter and setter still reach
		/// Axis2D.CrosshairLabelPatternProperty.
		/// </summary>
		[Obsolete("The Axis2D.CrosshairLabelPattern property is obsolete now. Use the CrosshairAxisLabelOptions.Pattern property instead.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(Axis2D), "CrosshairLabelPattern")]
		public string CrosshairLabelPattern
		{
			get { return GetValue<string>(Axis2D.CrosshairLabelPatternProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CrosshairLabelPatternProperty, value); }
		}
		#endregion
		[Category("Appearance")]
		[DXTypedStyleDescription(typeof(Axis2D), "CrosshairLabelTemplate")]
		public DataTemplate CrosshairLabelTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.CrosshairLabelTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CrosshairLabelTemplateProperty, value); }
		}
		#region Obsolete 13.2
		/// <summary>
		/// Hidden and warning-only in the same way as CrosshairLabelPattern.
		/// </summary>
		[Obsolete("The Axis2D.CrosshairLabelVisibility property is obsolete now. Use the CrosshairAxisLabelOptions.Visibility property instead.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(Axis2D), "CrosshairLabelVisibility")]
		public bool? CrosshairLabelVisibility
		{
			// System.Nullable<bool> is the same type as the declared bool?, so null passes through
			// both accessors as a third state beside true and false.
			get { return GetValue<System.Nullable<bool>>(Axis2D.CrosshairLabelVisibilityProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CrosshairLabelVisibilityProperty, value); }
		}
		#endregion
		/// <summary>
		/// Third items source, template and selector triplet, this one for custom axis labels.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "CustomLabelItemsSource")]
		public IEnumerable CustomLabelItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.CustomLabelItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CustomLabelItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "CustomLabelItemTemplate")]
		public DataTemplate CustomLabelItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.CustomLabelItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CustomLabelItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "CustomLabelItemTemplateSelector")]
		public DataTemplateSelector CustomLabelItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.CustomLabelItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CustomLabelItemTemplateSelectorProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "LabelVisibilityMode")]
		public AxisLabelVisibilityMode LabelVisibilityMode
		{
			get { return GetValue<AxisLabelVisibilityMode>(Axis2D.LabelVisibilityModeProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.LabelVisibilityModeProperty, value); }
		}
		/// <summary>
		/// A plain bool, so a trigger can only switch reversal on or off; there is no null state
		/// like the one Visible has.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "Reverse")]
		public bool Reverse
		{
			get { return GetValue<bool>(Axis2D.ReverseProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ReverseProperty, value); }
		}
		#region Obsolete 13.2.2
		/// <summary>
		/// Hidden from property grids and IntelliSense like the obsolete members around it, but it
		/// has no Obsolete attribute, so uses of it compile without any warning.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreakBrush")]
		public Brush ScaleBreakBrush
		{
			get { return GetValue<Brush>(Axis2D.ScaleBreakBrushProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreakBrushProperty, value); }
		}
		#endregion
		/// <summary>
		/// Scale breaks get both the items source, template and selector triplet and a separate
		/// ScaleBreakOptions object, each on its own dependency property.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreakItemsSource")]
		public IEnumerable ScaleBreakItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.ScaleBreakItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreakItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreakItemTemplate")]
		public DataTemplate ScaleBreakItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.ScaleBreakItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreakItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreakItemTemplateSelector")]
		public DataTemplateSelector ScaleBreakItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.ScaleBreakItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreakItemTemplateSelectorProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreakOptions")]
		public ScaleBreakOptions ScaleBreakOptions
		{
			get { return GetValue<ScaleBreakOptions>(Axis2D.ScaleBreakOptionsProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreakOptionsProperty, value); }
		}
		/// <summary>
		/// Obsolete with a false error flag, so uses compile with a warning. Unlike the crosshair
		/// members it still carries a Category, though Browsable(false) keeps it out of property
		/// grids. VisualRange below is one of the replacements its message names.
		/// </summary>
		[Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation.", false)]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(Axis2D), "ScrollingRange")]
		[Category("Common")]
		public AxisRange ScrollingRange
		{
			get { return GetValue<AxisRange>(Axis2D.ScrollingRangeProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScrollingRangeProperty, value); }
		}
		/// <summary>
		/// Strip triplet, built like the constant-line and custom-label ones.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "StripItemsSource")]
		public IEnumerable StripItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.StripItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.StripItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "StripItemTemplate")]
		public DataTemplate StripItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.StripItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.StripItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "StripItemTemplateSelector")]
		public DataTemplateSelector StripItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.StripItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.StripItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Thickness and the tickmark sizes below are typed int, so a trigger sets them in whole
		/// numbers only; a fractional value cannot be written through these properties.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "Thickness")]
		public int Thickness
		{
			get { return GetValue<int>(Axis2D.ThicknessProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ThicknessProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksCrossAxis")]
		public bool TickmarksCrossAxis
		{
			get { return GetValue<bool>(Axis2D.TickmarksCrossAxisProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksCrossAxisProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksLength")]
		public int TickmarksLength
		{
			get { return GetValue<int>(Axis2D.TickmarksLengthProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksLengthProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksMinorLength")]
		public int TickmarksMinorLength
		{
			get { return GetValue<int>(Axis2D.TickmarksMinorLengthProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksMinorLengthProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksMinorThickness")]
		public int TickmarksMinorThickness
		{
			get { return GetValue<int>(Axis2D.TickmarksMinorThicknessProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksMinorThicknessProperty, value); }
		}
		/// <summary>
		/// The two tickmark visibility flags sit in the Behavior category while the tickmark sizes
		/// sit in Presentation; both flags are plain bool.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksMinorVisible")]
		public bool TickmarksMinorVisible
		{
			get { return GetValue<bool>(Axis2D.TickmarksMinorVisibleProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksMinorVisibleProperty, value); }
		}
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksThickness")]
		public int TickmarksThickness
		{
			get { return GetValue<int>(Axis2D.TickmarksThicknessProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksThicknessProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "TickmarksVisible")]
		public bool TickmarksVisible
		{
			get { return GetValue<bool>(Axis2D.TickmarksVisibleProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.TickmarksVisibleProperty, value); }
		}
		/// <summary>
		/// Per-pane visibility triplet; the typed VisibilityInPanes collection near the end
		/// addresses a different dependency property.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "VisibilityInPaneItemsSource")]
		public IEnumerable VisibilityInPaneItemsSource
		{
			get { return GetValue<IEnumerable>(Axis2D.VisibilityInPaneItemsSourceProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisibilityInPaneItemsSourceProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "VisibilityInPaneItemTemplate")]
		public DataTemplate VisibilityInPaneItemTemplate
		{
			get { return GetValue<DataTemplate>(Axis2D.VisibilityInPaneItemTemplateProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisibilityInPaneItemTemplateProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "VisibilityInPaneItemTemplateSelector")]
		public DataTemplateSelector VisibilityInPaneItemTemplateSelector
		{
			get { return GetValue<DataTemplateSelector>(Axis2D.VisibilityInPaneItemTemplateSelectorProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisibilityInPaneItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Typed bool?, unlike TickmarksVisible and Reverse, so null passes through as a value in
		/// its own right beside true and false.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "Visible")]
		public bool? Visible
		{
			get { return GetValue<System.Nullable<bool>>(Axis2D.VisibleProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisibleProperty, value); }
		}		
		/// <summary>
		/// Takes a Range; the obsolete ScrollingRange, typed AxisRange, names this property as its
		/// replacement.
		/// </summary>
		[Category("Common")]
		[DXTypedStyleDescription(typeof(Axis2D), "VisualRange")]
		public Range VisualRange
		{
			get { return GetValue<Range>(Axis2D.VisualRangeProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisualRangeProperty, value); }
		}
		/// <summary>
		/// The attributes are in the reverse order of the neighbouring properties; in C# the order
		/// of attributes carries no meaning here.
		/// </summary>
		[DXTypedStyleDescription(typeof(Axis2D), "ResolveOverlappingOptions")]
		[Category("Behavior")]
		public AxisLabelResolveOverlappingOptions ResolveOverlappingOptions
		{
			get { return GetValue<AxisLabelResolveOverlappingOptions>(Axis2D.ResolveOverlappingOptionsProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ResolveOverlappingOptionsProperty, value); }
		}
		/// <summary>
		/// This and the following collection properties take the typed collections themselves,
		/// whereas the ItemsSource properties above take any IEnumerable. Each such pair uses
		/// separate dependency properties, for example ConstantLinesBehindProperty and
		/// ConstantLineBehindItemsSourceProperty, so a trigger can set the collection, the items
		/// source, or both.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLinesBehind")]
		public ConstantLineCollection ConstantLinesBehind
		{
			get { return GetValue<ConstantLineCollection>(Axis2D.ConstantLinesBehindProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLinesBehindProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "ConstantLinesInFront")]
		public ConstantLineCollection ConstantLinesInFront
		{
			get { return GetValue<ConstantLineCollection>(Axis2D.ConstantLinesInFrontProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ConstantLinesInFrontProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "CustomLabels")]
		public CustomAxisLabelCollection CustomLabels
		{
			get { return GetValue<CustomAxisLabelCollection>(Axis2D.CustomLabelsProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.CustomLabelsProperty, value); }
		}
		/// <summary>
		/// ScaleBreaks and VisibilityInPanes are filed under Behavior, while their items-source
		/// counterparts are under Elements.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "ScaleBreaks")]
		public ScaleBreakCollection ScaleBreaks
		{
			get { return GetValue<ScaleBreakCollection>(Axis2D.ScaleBreaksProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.ScaleBreaksProperty, value); }
		}
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis2D), "Strips")]
		public StripCollection Strips
		{
			get { return GetValue<StripCollection>(Axis2D.StripsProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.StripsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis2D), "VisibilityInPanes")]
		public VisibilityInPaneCollection VisibilityInPanes
		{
			get { return GetValue<VisibilityInPaneCollection>(Axis2D.VisibilityInPanesProperty, typeof(Axis2D)); }
			set { SetValue(Axis2D.VisibilityInPanesProperty, value); }
		}
		#endregion
	}
}
