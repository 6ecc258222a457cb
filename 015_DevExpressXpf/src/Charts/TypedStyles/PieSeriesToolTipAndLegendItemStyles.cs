/*
 * Defines typed style and trigger-extension classes for pie, nested donut, 3D pie, tooltip and
 * legend-item chart elements, so their properties can be set by name with compile-time types. Each
 * Style class overrides GetTargetType to report the concrete control it styles. It exposes each
 * property twice: a typed accessor that reads through GetValue with the property identifier and
 * its owner type and writes through SetValue, and a MarkupExtension accessor with a _Source suffix
 * that uses GetSource_ and SetSource with the same identifier. Each TriggerExtension class mirrors
 * the typed accessors of its style counterpart but has no _Source accessors and no GetTargetType
 * override. The style and trigger hierarchies run in parallel, so each derived class adds only the
 * properties its target introduces. No class declares fields, so all values flow through the
 * inherited base accessors.
 */
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;

using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.Charts.Native;


namespace DevExpress.Xpf.Charts.TypedStyles {
	#region PieSeriesTriggerExtension
	/// <summary>
	/// Typed trigger accessors for properties declared on PieSeries, inherited by the 2D and 3D pie
	/// trigger extensions. Every getter passes typeof(PieSeries) as the owner type, and that stays
	/// so in subclasses because none of these accessors is redeclared there.
	/// </summary>
	public class PieSeriesTriggerExtension : SeriesTriggerExtension {
		/// <summary>
		/// HoleRadiusPercent is read and written through PieSeries.HoleRadiusPercentProperty. The
		/// Category attribute only groups it under Behavior in a property grid.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "HoleRadiusPercent")]
		[Category("Behavior")]
		public double HoleRadiusPercent { get { return GetValue<double>(PieSeries.HoleRadiusPercentProperty, typeof(PieSeries)); } set { SetValue(PieSeries.HoleRadiusPercentProperty, value); } }
		/// <summary>
		/// Typed as int, unlike the double-valued radius and distance accessors beside it, so a
		/// value assigned from code must be an int.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "LabelsResolveOverlappingMinIndent")]
		[Category("Behavior")]
		public int LabelsResolveOverlappingMinIndent { get { return GetValue<int>(PieSeries.LabelsResolveOverlappingMinIndentProperty, typeof(PieSeries)); } set { SetValue(PieSeries.LabelsResolveOverlappingMinIndentProperty, value); } }
		/// <summary>
		/// ExplodedDistance and OthersPointExplodedDistance below are read and written through
		/// separate identifiers, so each is styled on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "ExplodedDistance")]
		[Category("Layout")]
		public double ExplodedDistance { get { return GetValue<double>(PieSeries.ExplodedDistanceProperty, typeof(PieSeries)); } set { SetValue(PieSeries.ExplodedDistanceProperty, value); } }
		/// <summary>
		/// LabelPosition is typed by the PieLabelPosition enum, so only its members can be assigned
		/// from code.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "LabelPosition")]
		[Category("Layout")]
		public PieLabelPosition LabelPosition { get { return GetValue<PieLabelPosition>(PieSeries.LabelPositionProperty, typeof(PieSeries)); } set { SetValue(PieSeries.LabelPositionProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries), "OthersPointExplodedDistance")]
		[Category("Layout")]
		public double OthersPointExplodedDistance { get { return GetValue<double>(PieSeries.OthersPointExplodedDistanceProperty, typeof(PieSeries)); } set { SetValue(PieSeries.OthersPointExplodedDistanceProperty, value); } }
		/// <summary>
		/// Browsable(false) and EditorBrowsable(Never) hide this accessor from property grids and
		/// code completion. Obsolete with false makes any use a compiler warning rather than an
		/// error, so existing code still builds while the message points to
		/// SeriesLabel.TextPattern.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false)]
		[DXTypedStyleDescription(typeof(PieSeries), "PercentOptions")]
		public PercentOptions PercentOptions { get { return GetValue<PercentOptions>(PieSeries.PercentOptionsProperty, typeof(PieSeries)); } set { SetValue(PieSeries.PercentOptionsProperty, value); } }
		/// <summary>
		/// SeriesTitleTextPattern is a plain string, and nothing here checks its format before
		/// SetValue receives it.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "SeriesTitleTextPattern")]
		[Category("Presentation")]
		public string SeriesTitleTextPattern { get { return GetValue<string>(PieSeries.SeriesTitleTextPatternProperty, typeof(PieSeries)); } set { SetValue(PieSeries.SeriesTitleTextPatternProperty, value); } }
		/// <summary>
		/// Titles is typed as the whole TitleCollection, so a trigger assigns a collection instance
		/// rather than adding items to one.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries), "Titles")]
		[Category("Elements")]
		public TitleCollection Titles { get { return GetValue<TitleCollection>(PieSeries.TitlesProperty, typeof(PieSeries)); } set { SetValue(PieSeries.TitlesProperty, value); } }
	}
	#endregion
	#region PieSeries2DStyle
	/// <summary>
	/// Typed style whose target is PieSeries2D. It adds 2D-only properties to those inherited from
	/// PieSeriesStyle and is itself the base of NestedDonutSeries2DStyle.
	/// </summary>
	public class PieSeries2DStyle : PieSeriesStyle {
		/// <summary>
		/// Reports PieSeries2D as the styled type. NestedDonutSeries2DStyle overrides this again,
		/// so the reported type always follows the most derived style class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PieSeries2D);
		}
		/// <summary>
		/// The typed Model accessor and Model_Source below both use PieSeries2D.ModelProperty. The
		/// first carries a Pie2DModel value and the second a MarkupExtension such as a binding or
		/// resource lookup, which is why one property has two setters.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "Model")]
		[Category("Presentation")]
		public Pie2DModel Model { get { return GetValue<Pie2DModel>(PieSeries2D.ModelProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.ModelProperty, value); } }
		/// <summary>
		/// GetSource_ and SetSource take no owner type, unlike GetValue, so the _Source accessors
		/// depend only on the identifier.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries2D), "Model")]
		public MarkupExtension Model_Source { get { return GetSource_(PieSeries2D.ModelProperty); } set { SetSource(PieSeries2D.ModelProperty, value); } }
		/// <summary>
		/// PointAnimation accepts any Pie2DSeriesPointAnimationBase, so every subclass of that base
		/// fits here.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "PointAnimation")]
		[Category("Animation")]
		public Pie2DSeriesPointAnimationBase PointAnimation { get { return GetValue<Pie2DSeriesPointAnimationBase>(PieSeries2D.PointAnimationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.PointAnimationProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "PointAnimation")]
		[Category("Animation")]
		public MarkupExtension PointAnimation_Source { get { return GetSource_(PieSeries2D.PointAnimationProperty); } set { SetSource(PieSeries2D.PointAnimationProperty, value); } }
		/// <summary>
		/// Rotation is an unconstrained double at this level, and no range check happens before
		/// SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "Rotation")]
		[Category("Behavior")]
		public double Rotation { get { return GetValue<double>(PieSeries2D.RotationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.RotationProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "Rotation")]
		[Category("Behavior")]
		public MarkupExtension Rotation_Source { get { return GetSource_(PieSeries2D.RotationProperty); } set { SetSource(PieSeries2D.RotationProperty, value); } }
		/// <summary>
		/// SeriesAnimation uses an identifier separate from PointAnimation's, so the two are set
		/// independently.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "SeriesAnimation")]
		[Category("Animation")]
		public Pie2DSeriesAnimationBase SeriesAnimation { get { return GetValue<Pie2DSeriesAnimationBase>(PieSeries2D.SeriesAnimationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.SeriesAnimationProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "SeriesAnimation")]
		[Category("Animation")]
		public MarkupExtension SeriesAnimation_Source { get { return GetSource_(PieSeries2D.SeriesAnimationProperty); } set { SetSource(PieSeries2D.SeriesAnimationProperty, value); } }
		/// <summary>
		/// SweepDirection takes a PieSweepDirection enum value, and SweepDirection_Source lets a
		/// markup extension supply it instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "SweepDirection")]
		[Category("Behavior")]
		public PieSweepDirection SweepDirection { get { return GetValue<PieSweepDirection>(PieSeries2D.SweepDirectionProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.SweepDirectionProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "SweepDirection")]
		[Category("Behavior")]
		public MarkupExtension SweepDirection_Source { get { return GetSource_(PieSeries2D.SweepDirectionProperty); } set { SetSource(PieSeries2D.SweepDirectionProperty, value); } }
		/// <summary>
		/// TotalLabel and TotalLabel_Source sit in the Elements category, matching Titles on the
		/// trigger base, and take a PieTotalLabel object rather than text.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "TotalLabel")]
		[Category("Elements")]
		public PieTotalLabel TotalLabel { get { return GetValue<PieTotalLabel>(PieSeries2D.TotalLabelProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.TotalLabelProperty, value); } }
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PieSeries2D), "TotalLabel")]
		public MarkupExtension TotalLabel_Source { get { return GetSource_(PieSeries2D.TotalLabelProperty); } set { SetSource(PieSeries2D.TotalLabelProperty, value); } }
	}
	#endregion
	#region PieSeries2DTriggerExtension
	/// <summary>
	/// Trigger counterpart of PieSeries2DStyle, with the same six typed properties using owner type
	/// PieSeries2D plus those inherited from PieSeriesTriggerExtension, and no MarkupExtension
	/// forms.
	/// </summary>
	public class PieSeries2DTriggerExtension : PieSeriesTriggerExtension {
		/// <summary>
		/// Trigger accessors are typed only, so a Model set here must already be a Pie2DModel
		/// instance rather than a markup expression.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries2D), "Model")]
		public Pie2DModel Model { get { return GetValue<Pie2DModel>(PieSeries2D.ModelProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.ModelProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "PointAnimation")]
		[Category("Animation")]
		public Pie2DSeriesPointAnimationBase PointAnimation { get { return GetValue<Pie2DSeriesPointAnimationBase>(PieSeries2D.PointAnimationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.PointAnimationProperty, value); } }
		/// <summary>
		/// Uses the same identifier as PieSeries2DStyle.Rotation, so a trigger and a style that
		/// write Rotation address one property.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2D), "Rotation")]
		[Category("Behavior")]
		public double Rotation { get { return GetValue<double>(PieSeries2D.RotationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.RotationProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "SeriesAnimation")]
		[Category("Animation")]
		public Pie2DSeriesAnimationBase SeriesAnimation { get { return GetValue<Pie2DSeriesAnimationBase>(PieSeries2D.SeriesAnimationProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.SeriesAnimationProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2D), "SweepDirection")]
		[Category("Behavior")]
		public PieSweepDirection SweepDirection { get { return GetValue<PieSweepDirection>(PieSeries2D.SweepDirectionProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.SweepDirectionProperty, value); } }
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(PieSeries2D), "TotalLabel")]
		public PieTotalLabel TotalLabel { get { return GetValue<PieTotalLabel>(PieSeries2D.TotalLabelProperty, typeof(PieSeries2D)); } set { SetValue(PieSeries2D.TotalLabelProperty, value); } }
	}
	#endregion
	#region NestedDonutSeries2DStyle
	/// <summary>
	/// Style for NestedDonutSeries2D. It inherits every PieSeries2D accessor, which keeps passing
	/// typeof(PieSeries2D), and adds Group, InnerIndent and Weight, which pass
	/// typeof(NestedDonutSeries2D).
	/// </summary>
	public class NestedDonutSeries2DStyle : PieSeries2DStyle {
		/// <summary>
		/// Replaces PieSeries2DStyle's target, so this style reports NestedDonutSeries2D even
		/// though its inherited accessors name PieSeries2D identifiers.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(NestedDonutSeries2D);
		}
		/// <summary>
		/// Group is typed object, so the compiler accepts any value, and any further check is left
		/// to SetValue and the property itself.
		/// </summary>
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Group")]
		[Category("Behavior")]
		public object Group { get { return GetValue<object>(NestedDonutSeries2D.GroupProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.GroupProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Group")]
		public MarkupExtension Group_Source { get { return GetSource_(NestedDonutSeries2D.GroupProperty); } set { SetSource(NestedDonutSeries2D.GroupProperty, value); } }
		/// <summary>
		/// InnerIndent is a double with no range check here.
		/// </summary>
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "InnerIndent")]
		[Category("Behavior")]
		public double InnerIndent { get { return GetValue<double>(NestedDonutSeries2D.InnerIndentProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.InnerIndentProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "InnerIndent")]
		public MarkupExtension InnerIndent_Source { get { return GetSource_(NestedDonutSeries2D.InnerIndentProperty); } set { SetSource(NestedDonutSeries2D.InnerIndentProperty, value); } }
		/// <summary>
		/// Weight is listed under Data, while Group and InnerIndent are under Behavior.
		/// </summary>
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Weight")]
		[Category("Data")]
		public double Weight { get { return GetValue<double>(NestedDonutSeries2D.WeightProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.WeightProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Weight")]
		public MarkupExtension Weight_Source { get { return GetSource_(NestedDonutSeries2D.WeightProperty); } set { SetSource(NestedDonutSeries2D.WeightProperty, value); } }
	}
	#endregion
	#region NestedDonutSeries2DTriggerExtension
	/// <summary>
	/// Trigger counterpart that adds Group, InnerIndent and Weight to the PieSeries2D trigger
	/// accessors. Like every trigger extension here, it has no _Source forms.
	/// </summary>
	public class NestedDonutSeries2DTriggerExtension : PieSeries2DTriggerExtension {
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Group")]
		[Category("Behavior")]
		public object Group { get { return GetValue<object>(NestedDonutSeries2D.GroupProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.GroupProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "InnerIndent")]
		public double InnerIndent { get { return GetValue<double>(NestedDonutSeries2D.InnerIndentProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.InnerIndentProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(NestedDonutSeries2D), "Weight")]
		public double Weight { get { return GetValue<double>(NestedDonutSeries2D.WeightProperty, typeof(NestedDonutSeries2D)); } set { SetValue(NestedDonutSeries2D.WeightProperty, value); } }
	}
	#endregion
	#region PieSeries2DPanelStyle
	/// <summary>
	/// Style for PieSeries2DPanel that declares no properties and only retargets what PanelStyle
	/// provides.
	/// </summary>
	public class PieSeries2DPanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(PieSeries2DPanel);
		}
	}
	#endregion
	#region PieSeries2DPanelTriggerExtension
	/// <summary>
	/// Declares nothing, so all its accessors come from PanelTriggerExtension.
	/// </summary>
	public class PieSeries2DPanelTriggerExtension : PanelTriggerExtension {
	}
	#endregion
	#region PieSeries2DItemsControlStyle
	/// <summary>
	/// Style for PieSeries2DItemsControl. It exposes PointsContainer, Series, SeriesLabel and
	/// SeriesLabelItems in typed and MarkupExtension form, all under Common.
	/// </summary>
	public class PieSeries2DItemsControlStyle : Diagram2DItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(PieSeries2DItemsControl);
		}
		/// <summary>
		/// PointsContainer takes an ItemsControl instance, so setting it directly supplies an
		/// element object.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "PointsContainer")]
		[Category("Common")]
		public ItemsControl PointsContainer { get { return GetValue<ItemsControl>(PieSeries2DItemsControl.PointsContainerProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.PointsContainerProperty, value); } }
		/// <summary>
		/// The _Source form lets a binding or resource lookup supply the ItemsControl instead of a
		/// literal instance.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "PointsContainer")]
		[Category("Common")]
		public MarkupExtension PointsContainer_Source { get { return GetSource_(PieSeries2DItemsControl.PointsContainerProperty); } set { SetSource(PieSeries2DItemsControl.PointsContainerProperty, value); } }
		/// <summary>
		/// Typed as the base Series, so any series object can be assigned, not only pie series.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "Series")]
		[Category("Common")]
		public Series Series { get { return GetValue<Series>(PieSeries2DItemsControl.SeriesProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesProperty, value); } }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "Series")]
		public MarkupExtension Series_Source { get { return GetSource_(PieSeries2DItemsControl.SeriesProperty); } set { SetSource(PieSeries2DItemsControl.SeriesProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabel")]
		[Category("Common")]
		public SeriesLabel SeriesLabel { get { return GetValue<SeriesLabel>(PieSeries2DItemsControl.SeriesLabelProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesLabelProperty, value); } }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabel")]
		public MarkupExtension SeriesLabel_Source { get { return GetSource_(PieSeries2DItemsControl.SeriesLabelProperty); } set { SetSource(PieSeries2DItemsControl.SeriesLabelProperty, value); } }
		/// <summary>
		/// SeriesLabelItems replaces the whole ObservableCollection&lt;SeriesLabelItem&gt;
		/// reference, so SetValue receives the collection itself rather than its items.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabelItems")]
		[Category("Common")]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems { get { return GetValue<ObservableCollection<SeriesLabelItem>>(PieSeries2DItemsControl.SeriesLabelItemsProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesLabelItemsProperty, value); } }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabelItems")]
		public MarkupExtension SeriesLabelItems_Source { get { return GetSource_(PieSeries2DItemsControl.SeriesLabelItemsProperty); } set { SetSource(PieSeries2DItemsControl.SeriesLabelItemsProperty, value); } }
	}
	#endregion
	#region PieSeries2DItemsControlTriggerExtension
	/// <summary>
	/// Trigger counterpart for PieSeries2DItemsControl, with the same four typed accessors and no
	/// _Source forms.
	/// </summary>
	public class PieSeries2DItemsControlTriggerExtension : Diagram2DItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "PointsContainer")]
		[Category("Common")]
		public ItemsControl PointsContainer { get { return GetValue<ItemsControl>(PieSeries2DItemsControl.PointsContainerProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.PointsContainerProperty, value); } }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "Series")]
		public Series Series { get { return GetValue<Series>(PieSeries2DItemsControl.SeriesProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesProperty, value); } }
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabel")]
		[Category("Common")]
		public SeriesLabel SeriesLabel { get { return GetValue<SeriesLabel>(PieSeries2DItemsControl.SeriesLabelProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesLabelProperty, value); } }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(PieSeries2DItemsControl), "SeriesLabelItems")]
		public ObservableCollection<SeriesLabelItem> SeriesLabelItems { get { return GetValue<ObservableCollection<SeriesLabelItem>>(PieSeries2DItemsControl.SeriesLabelItemsProperty, typeof(PieSeries2DItemsControl)); } set { SetValue(PieSeries2DItemsControl.SeriesLabelItemsProperty, value); } }
	}
	#endregion
	#region PieSeries2DPointsPanelStyle
	/// <summary>
	/// Style for PieSeries2DPointsPanel with no properties of its own. It derives from
	/// SimplePanelStyle, whereas PieSeries2DPanelStyle derives from PanelStyle.
	/// </summary>
	public class PieSeries2DPointsPanelStyle : SimplePanelStyle {
		protected override Type GetTargetType() {
			return typeof(PieSeries2DPointsPanel);
		}
	}
	#endregion
	#region PieSeries2DPointsPanelTriggerExtension
	/// <summary>
	/// Declares nothing, so its accessors come from SimplePanelTriggerExtension.
	/// </summary>
	public class PieSeries2DPointsPanelTriggerExtension : SimplePanelTriggerExtension {
	}
	#endregion
	#region PieSeries3DStyle
	/// <summary>
	/// Style for PieSeries3D and a sibling of PieSeries2DStyle under PieSeriesStyle, so it shares
	/// none of the 2D-only accessors.
	/// </summary>
	public class PieSeries3DStyle : PieSeriesStyle {
		protected override Type GetTargetType() {
			return typeof(PieSeries3D);
		}
		/// <summary>
		/// DepthTransform is a double under Presentation, and no range check happens here.
		/// </summary>
		[DXTypedStyleDescription(typeof(PieSeries3D), "DepthTransform")]
		[Category("Presentation")]
		public double DepthTransform { get { return GetValue<double>(PieSeries3D.DepthTransformProperty, typeof(PieSeries3D)); } set { SetValue(PieSeries3D.DepthTransformProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries3D), "DepthTransform")]
		public MarkupExtension DepthTransform_Source { get { return GetSource_(PieSeries3D.DepthTransformProperty); } set { SetSource(PieSeries3D.DepthTransformProperty, value); } }
		/// <summary>
		/// This Model is a Pie3DModel on PieSeries3D.ModelProperty, a different identifier and type
		/// from the 2D Model, so a 2D model cannot be assigned here.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries3D), "Model")]
		public Pie3DModel Model { get { return GetValue<Pie3DModel>(PieSeries3D.ModelProperty, typeof(PieSeries3D)); } set { SetValue(PieSeries3D.ModelProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries3D), "Model")]
		public MarkupExtension Model_Source { get { return GetSource_(PieSeries3D.ModelProperty); } set { SetSource(PieSeries3D.ModelProperty, value); } }
	}
	#endregion
	#region PieSeries3DTriggerExtension
	/// <summary>
	/// Trigger counterpart of PieSeries3DStyle that adds DepthTransform and Model to the inherited
	/// PieSeries accessors.
	/// </summary>
	public class PieSeries3DTriggerExtension : PieSeriesTriggerExtension {
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries3D), "DepthTransform")]
		public double DepthTransform { get { return GetValue<double>(PieSeries3D.DepthTransformProperty, typeof(PieSeries3D)); } set { SetValue(PieSeries3D.DepthTransformProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(PieSeries3D), "Model")]
		public Pie3DModel Model { get { return GetValue<Pie3DModel>(PieSeries3D.ModelProperty, typeof(PieSeries3D)); } set { SetValue(PieSeries3D.ModelProperty, value); } }
	}
	#endregion
	#region ToolTipControlStyle
	/// <summary>
	/// Style for ToolTipControl. Its single property, ToolTipItem, has no Category attribute,
	/// unlike the series properties above.
	/// </summary>
	public class ToolTipControlStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ToolTipControl);
		}
		/// <summary>
		/// ToolTipItem and ToolTipItem_Source share ToolTipControl.ToolTipItemProperty, one taking
		/// the item and the other a markup extension.
		/// </summary>
		[DXTypedStyleDescription(typeof(ToolTipControl), "ToolTipItem")]
		public ToolTipItem ToolTipItem { get { return GetValue<ToolTipItem>(ToolTipControl.ToolTipItemProperty, typeof(ToolTipControl)); } set { SetValue(ToolTipControl.ToolTipItemProperty, value); } }
		[DXTypedStyleDescription(typeof(ToolTipControl), "ToolTipItem")]
		public MarkupExtension ToolTipItem_Source { get { return GetSource_(ToolTipControl.ToolTipItemProperty); } set { SetSource(ToolTipControl.ToolTipItemProperty, value); } }
	}
	#endregion
	#region ToolTipControlTriggerExtension
	/// <summary>
	/// Trigger counterpart with only the typed ToolTipItem accessor.
	/// </summary>
	public class ToolTipControlTriggerExtension : ChartElementBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(ToolTipControl), "ToolTipItem")]
		public ToolTipItem ToolTipItem { get { return GetValue<ToolTipItem>(ToolTipControl.ToolTipItemProperty, typeof(ToolTipControl)); } set { SetValue(ToolTipControl.ToolTipItemProperty, value); } }
	}
	#endregion
	#region ToolTipPanelStyle
	/// <summary>
	/// Style for ToolTipPanel with no properties beyond those of ChartItemsPanelBaseStyle.
	/// </summary>
	public class ToolTipPanelStyle : ChartItemsPanelBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ToolTipPanel);
		}
	}
	#endregion
	#region ToolTipPanelTriggerExtension
	/// <summary>
	/// Declares nothing, so its accessors come from ChartItemsPanelBaseTriggerExtension.
	/// </summary>
	public class ToolTipPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
	#endregion
	#region LegendItemPresentationStyle
	/// <summary>
	/// Base style for legend item presentations. It declares no properties, and the stock and
	/// line-step styles below derive from it and override its target type.
	/// </summary>
	public class LegendItemPresentationStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() {
			return typeof(LegendItemPresentation);
		}
	}
	#endregion
	#region LegendItemPresentationTriggerExtension
	/// <summary>
	/// Empty trigger base for the stock and line-step legend trigger extensions below.
	/// </summary>
	public class LegendItemPresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
	#endregion
	#region StockLegendItemPresentationStyle
	/// <summary>
	/// Style for StockLegendItemPresentation that adds ShowOpenClose to the legend item base.
	/// </summary>
	public class StockLegendItemPresentationStyle : LegendItemPresentationStyle {
		protected override Type GetTargetType() {
			return typeof(StockLegendItemPresentation);
		}
		/// <summary>
		/// ShowOpenClose is typed by the StockType enum, not bool, and the accessors pass along
		/// whichever StockType value is given.
		/// </summary>
		[DXTypedStyleDescription(typeof(StockLegendItemPresentation), "ShowOpenClose")]
		public StockType ShowOpenClose { get { return GetValue<StockType>(StockLegendItemPresentation.ShowOpenCloseProperty, typeof(StockLegendItemPresentation)); } set { SetValue(StockLegendItemPresentation.ShowOpenCloseProperty, value); } }
		[DXTypedStyleDescription(typeof(StockLegendItemPresentation), "ShowOpenClose")]
		public MarkupExtension ShowOpenClose_Source { get { return GetSource_(StockLegendItemPresentation.ShowOpenCloseProperty); } set { SetSource(StockLegendItemPresentation.ShowOpenCloseProperty, value); } }
	}
	#endregion
	#region StockLegendItemPresentationTriggerExtension
	/// <summary>
	/// Trigger counterpart with only the typed ShowOpenClose accessor.
	/// </summary>
	public class StockLegendItemPresentationTriggerExtension : LegendItemPresentationTriggerExtension {
		[DXTypedStyleDescription(typeof(StockLegendItemPresentation), "ShowOpenClose")]
		public StockType ShowOpenClose { get { return GetValue<StockType>(StockLegendItemPresentation.ShowOpenCloseProperty, typeof(StockLegendItemPresentation)); } set { SetValue(StockLegendItemPresentation.ShowOpenCloseProperty, value); } }
	}
	#endregion
	#region LineStepLegendItemPresentationStyle
	/// <summary>
	/// Style for LineStepLegendItemPresentation that adds InvertedStep to the legend item base.
	/// </summary>
	public class LineStepLegendItemPresentationStyle : LegendItemPresentationStyle {
		protected override Type GetTargetType() {
			return typeof(LineStepLegendItemPresentation);
		}
		/// <summary>
		/// InvertedStep is a bool, and InvertedStep_Source lets a markup extension supply it
		/// through the same identifier.
		/// </summary>
		[DXTypedStyleDescription(typeof(LineStepLegendItemPresentation), "InvertedStep")]
		public bool InvertedStep { get { return GetValue<bool>(LineStepLegendItemPresentation.InvertedStepProperty, typeof(LineStepLegendItemPresentation)); } set { SetValue(LineStepLegendItemPresentation.InvertedStepProperty, value); } }
		[DXTypedStyleDescription(typeof(LineStepLegendItemPresentation), "InvertedStep")]
		public MarkupExtension InvertedStep_Source { get { return GetSource_(LineStepLegendItemPresentation.InvertedStepProperty); } set { SetSource(LineStepLegendItemPresentation.InvertedStepProperty, value); } }
	}
	#endregion
}
