/*
 * Typed style and trigger-extension classes that expose dependency properties of the 3D chart
 * series, the 3D point sources and the series point presentation as strongly typed CLR properties.
 * Every getter forwards to GetValue<T> with the target's dependency property and the type that
 * declares it, and every setter forwards to SetValue, so none of these classes declares a field of
 * its own. Style classes pair each value property with a _Source property that passes a
 * MarkupExtension through GetSource_ and SetSource for the same dependency property, and they
 * override GetTargetType to name the chart type they apply to. Trigger-extension classes carry
 * value properties only, with no _Source pairs and no GetTargetType override.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.ComponentModel;
	using System.Windows.Markup;
	using System.Windows.Controls.TypedStyles;
	using Visual = System.Windows.Media.Visual;
	using ModelVisual3D = System.Windows.Media.Media3D.ModelVisual3D;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Utils;
	
#region SeriesPoint3DMatrixAdapterStyle
	/// <summary>
	/// Style for SeriesPoint3DMatrixAdapter, built on SeriesPoint3DSourceBaseStyle so it also has
	/// that base's members. It adds the three data inputs of the adapter, Values, XArguments and
	/// YArguments, each with a _Source pair for supplying a markup extension in place of a literal
	/// value.
	/// </summary>
	public class SeriesPoint3DMatrixAdapterStyle : SeriesPoint3DSourceBaseStyle {
		/// <summary>
		/// Values is typed as IEnumerable&lt;double&gt;, while XArguments and YArguments below are
		/// the non-generic IEnumerable, so only the values side is held to numbers at compile time.
		/// The getter passes typeof(SeriesPoint3DMatrixAdapter) with the dependency property so
		/// GetValue knows which type owns ValuesProperty.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "Values")]
		public System.Collections.Generic.IEnumerable<double> Values { get { return GetValue<System.Collections.Generic.IEnumerable<double>>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty, value); } }
		/// <summary>
		/// Shares ValuesProperty and the description string "Values" with the property above.
		/// Setting both this and Values addresses one dependency property through two routes:
		/// SetValue for a literal and SetSource for a MarkupExtension.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "Values")]
		public System.Windows.Markup.MarkupExtension Values_Source { get { return GetSource_(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty); } set { SetSource(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty, value); } }
		/// <summary>
		/// Argument collection for the X direction; being a plain IEnumerable, its items can be of
		/// any type, and the style does not check them against XArgumentScaleType.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "XArguments")]
		public System.Collections.IEnumerable XArguments { get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty, value); } }
		/// <summary>
		/// MarkupExtension route for XArgumentsProperty; the getter goes through GetSource_ and the
		/// setter through SetSource, mirroring the value/source split used by every pair in the
		/// style classes.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "XArguments")]
		public System.Windows.Markup.MarkupExtension XArguments_Source { get { return GetSource_(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty); } set { SetSource(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty, value); } }
		/// <summary>
		/// Same pattern as XArguments, but for YArgumentsProperty; the two argument collections are
		/// separate dependency properties and can be set independently.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "YArguments")]
		public System.Collections.IEnumerable YArguments { get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty, value); } }
		/// <summary>
		/// MarkupExtension route for YArgumentsProperty, using the same description string
		/// "YArguments" as its value partner so both appear as one target property in the
		/// description attribute.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "YArguments")]
		public System.Windows.Markup.MarkupExtension YArguments_Source { get { return GetSource_(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty); } set { SetSource(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty, value); } }
		/// <summary>
		/// Reports SeriesPoint3DMatrixAdapter as the type this style applies to; a subclass would
		/// override this again to retarget, as Series3DTemplateStyle does further down.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter); }
	}
	#endregion #SeriesPoint3DMatrixAdapterStyle
	#region SeriesPoint3DMatrixAdapterTriggerExtension
	/// <summary>
	/// Trigger-side counterpart of the matrix adapter style. It repeats Values, XArguments and
	/// YArguments without _Source pairs, and adds IsCorrectDimension, which the style class does
	/// not expose.
	/// </summary>
	public class SeriesPoint3DMatrixAdapterTriggerExtension : SeriesPoint3DSourceBaseTriggerExtension {
		/// <summary>
		/// Identical accessor to the style's Values: GetValue with ValuesProperty and the adapter
		/// type, SetValue with the raw value, so both classes read and write the same dependency
		/// property.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "Values")]
		public System.Collections.Generic.IEnumerable<double> Values { get { return GetValue<System.Collections.Generic.IEnumerable<double>>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.ValuesProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "XArguments")]
		public System.Collections.IEnumerable XArguments { get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.XArgumentsProperty, value); } }
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "YArguments")]
		public System.Collections.IEnumerable YArguments { get { return GetValue<System.Collections.IEnumerable>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.YArgumentsProperty, value); } }
		/// <summary>
		/// IsCorrectDimension appears only on the trigger extension, so a style has no typed setter
		/// for it while a trigger can test it. It is a plain bool, giving a trigger exactly two
		/// states to match.
		/// </summary>
		[Category("Data")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter), "IsCorrectDimension")]
		public bool IsCorrectDimension { get { return GetValue<bool>(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.IsCorrectDimensionProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DMatrixAdapter.IsCorrectDimensionProperty, value); } }
	}
	#endregion #SeriesPoint3DMatrixAdapterTriggerExtension
	#region Series3DBaseStyle
	/// <summary>
	/// Style for Series3DBase, derived from Chart3DNonVisualElementStyle. It groups its properties
	/// under the Legend, Crosshair, Presentation and Behavior categories, and each dependency
	/// property has a value property and a _Source property, giving seventeen properties' worth of
	/// pairs.
	/// </summary>
	public class Series3DBaseStyle : Chart3DNonVisualElementStyle {
		/// <summary>
		/// CheckableInLegend and CheckedInLegend below are separate dependency properties with
		/// separate typed accessors; setting one in a style does not set the other.
		/// </summary>
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckableInLegend")]
		public bool CheckableInLegend { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty, value); } }
		/// <summary>
		/// The _Source accessor keeps the same Category and description string as its value
		/// partner, so both entries group together under Legend.
		/// </summary>
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckableInLegend")]
		public System.Windows.Markup.MarkupExtension CheckableInLegend_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckedInLegend")]
		public bool CheckedInLegend { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckedInLegend")]
		public System.Windows.Markup.MarkupExtension CheckedInLegend_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; gives three settable values, true, false and null; assigning null
		/// writes null through SetValue rather than clearing the property. CrosshairLabelVisibility
		/// and ShowInLegend use the same three-state type.
		/// </summary>
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairEnabled")]
		public System.Nullable<bool> CrosshairEnabled { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairEnabled")]
		public System.Windows.Markup.MarkupExtension CrosshairEnabled_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty, value); } }
		/// <summary>
		/// A string pattern stored as given; no formatting or validation takes place in this
		/// accessor.
		/// </summary>
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelPattern")]
		public string CrosshairLabelPattern { get { return GetValue<string>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelPattern")]
		public System.Windows.Markup.MarkupExtension CrosshairLabelPattern_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty, value); } }
		/// <summary>
		/// Takes a DataTemplate object directly; a template defined as a resource can instead be
		/// supplied through CrosshairLabelTemplate_Source as a markup extension.
		/// </summary>
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelTemplate")]
		public System.Windows.DataTemplate CrosshairLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelTemplate")]
		public System.Windows.Markup.MarkupExtension CrosshairLabelTemplate_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty, value); } }
		/// <summary>
		/// Despite its name this is a Nullable&lt;bool&gt;, not a Visibility enum, so styles set it
		/// with true, false or null.
		/// </summary>
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelVisibility")]
		public System.Nullable<bool> CrosshairLabelVisibility { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelVisibility")]
		public System.Windows.Markup.MarkupExtension CrosshairLabelVisibility_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty, value); } }
		/// <summary>
		/// Label takes a SeriesLabel instance. The trigger extension further down also exposes
		/// ActualLabel, a separate dependency property that this style does not offer.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Label")]
		public DevExpress.Xpf.Charts.SeriesLabel Label { get { return GetValue<DevExpress.Xpf.Charts.SeriesLabel>(DevExpress.Xpf.Charts.Series3DBase.LabelProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LabelProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Label")]
		public System.Windows.Markup.MarkupExtension Label_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.LabelProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.LabelProperty, value); } }
		/// <summary>
		/// LabelsVisibility is a non-nullable bool, unlike the Nullable&lt;bool&gt; crosshair and
		/// legend flags, so it has only two values.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LabelsVisibility")]
		public bool LabelsVisibility { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LabelsVisibility")]
		public System.Windows.Markup.MarkupExtension LabelsVisibility_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty, value); } }
		/// <summary>
		/// Legend takes a Legend object rather than a flag; ShowInLegend is the separate switch for
		/// taking part in a legend.
		/// </summary>
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Legend")]
		public DevExpress.Xpf.Charts.Legend Legend { get { return GetValue<DevExpress.Xpf.Charts.Legend>(DevExpress.Xpf.Charts.Series3DBase.LegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Legend")]
		public System.Windows.Markup.MarkupExtension Legend_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.LegendProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.LegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LegendTextPattern")]
		public string LegendTextPattern { get { return GetValue<string>(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LegendTextPattern")]
		public System.Windows.Markup.MarkupExtension LegendTextPattern_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty, value); } }
		/// <summary>
		/// Three-state like CrosshairEnabled: true, false or null can each be written through
		/// SetValue.
		/// </summary>
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "ShowInLegend")]
		public System.Nullable<bool> ShowInLegend { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "ShowInLegend")]
		public System.Windows.Markup.MarkupExtension ShowInLegend_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty, value); } }
		/// <summary>
		/// View is typed as Series3DViewBase, so any subclass of it can be assigned here through
		/// the style.
		/// </summary>
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "View")]
		public DevExpress.Xpf.Charts.Series3DViewBase View { get { return GetValue<DevExpress.Xpf.Charts.Series3DViewBase>(DevExpress.Xpf.Charts.Series3DBase.ViewProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.ViewProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "View")]
		public System.Windows.Markup.MarkupExtension View_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.ViewProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.ViewProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Visible")]
		public bool Visible { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Visible")]
		public System.Windows.Markup.MarkupExtension Visible_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty, value); } }
		/// <summary>
		/// XArgumentScaleType and YArgumentScaleType below are independent ScaleType values, one
		/// per argument direction, each with its own dependency property.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "XArgumentScaleType")]
		public DevExpress.Xpf.Charts.ScaleType XArgumentScaleType { get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "XArgumentScaleType")]
		public System.Windows.Markup.MarkupExtension XArgumentScaleType_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty, value); } }
		/// <summary>
		/// Same ScaleType type as XArgumentScaleType, stored on YArgumentScaleTypeProperty.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "YArgumentScaleType")]
		public DevExpress.Xpf.Charts.ScaleType YArgumentScaleType { get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "YArgumentScaleType")]
		public System.Windows.Markup.MarkupExtension YArgumentScaleType_Source { get { return GetSource_(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty); } set { SetSource(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty, value); } }
		/// <summary>
		/// Targets Series3DBase. Series3DTemplateStyle inherits every property declared here but
		/// overrides this method to target Series3DTemplate instead.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.Series3DBase); }
	}
	#endregion #Series3DBaseStyle
	#region Series3DBaseTriggerExtension
	/// <summary>
	/// Trigger-side counterpart of Series3DBaseStyle. It lists the same seventeen properties as
	/// plain value accessors, with no _Source pairs, and adds ActualLabel, which is hidden from the
	/// property browser.
	/// </summary>
	public class Series3DBaseTriggerExtension : Chart3DNonVisualElementTriggerExtension {
		/// <summary>
		/// Accessors here call the same GetValue and SetValue with the same dependency properties
		/// and owner type as the style class, so a style and a trigger name the same underlying
		/// properties.
		/// </summary>
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckableInLegend")]
		public bool CheckableInLegend { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CheckableInLegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CheckedInLegend")]
		public bool CheckedInLegend { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CheckedInLegendProperty, value); } }
		/// <summary>
		/// Nullable&lt;bool&gt; as in the style, so a trigger can match on true, false or null.
		/// </summary>
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairEnabled")]
		public System.Nullable<bool> CrosshairEnabled { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairEnabledProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelPattern")]
		public string CrosshairLabelPattern { get { return GetValue<string>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelPatternProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelTemplate")]
		public System.Windows.DataTemplate CrosshairLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelTemplateProperty, value); } }
		[Category("Crosshair")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "CrosshairLabelVisibility")]
		public System.Nullable<bool> CrosshairLabelVisibility { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.CrosshairLabelVisibilityProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Label")]
		public DevExpress.Xpf.Charts.SeriesLabel Label { get { return GetValue<DevExpress.Xpf.Charts.SeriesLabel>(DevExpress.Xpf.Charts.Series3DBase.LabelProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LabelProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LabelsVisibility")]
		public bool LabelsVisibility { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LabelsVisibilityProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Legend")]
		public DevExpress.Xpf.Charts.Legend Legend { get { return GetValue<DevExpress.Xpf.Charts.Legend>(DevExpress.Xpf.Charts.Series3DBase.LegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LegendProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "LegendTextPattern")]
		public string LegendTextPattern { get { return GetValue<string>(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.LegendTextPatternProperty, value); } }
		[Category("Legend")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "ShowInLegend")]
		public System.Nullable<bool> ShowInLegend { get { return GetValue<System.Nullable<bool>>(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.ShowInLegendProperty, value); } }
		[Category("Presentation")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "View")]
		public DevExpress.Xpf.Charts.Series3DViewBase View { get { return GetValue<DevExpress.Xpf.Charts.Series3DViewBase>(DevExpress.Xpf.Charts.Series3DBase.ViewProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.ViewProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "Visible")]
		public bool Visible { get { return GetValue<bool>(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.VisibleProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "XArgumentScaleType")]
		public DevExpress.Xpf.Charts.ScaleType XArgumentScaleType { get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.XArgumentScaleTypeProperty, value); } }
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "YArgumentScaleType")]
		public DevExpress.Xpf.Charts.ScaleType YArgumentScaleType { get { return GetValue<DevExpress.Xpf.Charts.ScaleType>(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.YArgumentScaleTypeProperty, value); } }
		/// <summary>
		/// ActualLabel is marked Browsable(false), so designers built on that attribute do not list
		/// it, and it has no style counterpart. It is a separate dependency property from Label,
		/// each with its own accessor.
		/// </summary>
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DBase), "ActualLabel")]
		public DevExpress.Xpf.Charts.SeriesLabel ActualLabel { get { return GetValue<DevExpress.Xpf.Charts.SeriesLabel>(DevExpress.Xpf.Charts.Series3DBase.ActualLabelProperty, typeof(DevExpress.Xpf.Charts.Series3DBase)); } set { SetValue(DevExpress.Xpf.Charts.Series3DBase.ActualLabelProperty, value); } }
	}
	#endregion #Series3DBaseTriggerExtension
	#region Series3DTemplateStyle
	/// <summary>
	/// Reuses every property of Series3DBaseStyle unchanged and only switches the target type; the
	/// inherited accessors still pass typeof(Series3DBase) as the owner of each dependency
	/// property.
	/// </summary>
	public class Series3DTemplateStyle : DevExpress.Xpf.Charts.TypedStyles.Series3DBaseStyle {
		/// <summary>
		/// Overrides the base style's Series3DBase target with Series3DTemplate, so only the
		/// reported target type differs from the parent style.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.Series3DTemplate); }
	}
	#endregion #Series3DTemplateStyle
	#region Series3DTemplateTriggerExtension
	/// <summary>
	/// Adds nothing to Series3DBaseTriggerExtension; every member comes from the base trigger
	/// extension.
	/// </summary>
	public class Series3DTemplateTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.Series3DBaseTriggerExtension {
	}
	#endregion #Series3DTemplateTriggerExtension
	#region SeriesPoint3DStorageStyle
	/// <summary>
	/// Adds no properties of its own; besides the inherited SeriesPoint3DSourceBaseStyle members,
	/// it only reports SeriesPoint3DStorage as its target.
	/// </summary>
	public class SeriesPoint3DStorageStyle : SeriesPoint3DSourceBaseStyle {
		/// <summary>
		/// Only member of the class; it changes the reported target type and nothing else.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.SeriesPoint3DStorage); }
	}
	#endregion #SeriesPoint3DStorageStyle
	#region SeriesPoint3DStorageTriggerExtension
	/// <summary>
	/// Trigger extension for SeriesPoint3DStorage that adds the Points collection, which the
	/// matching style class does not expose.
	/// </summary>
	public class SeriesPoint3DStorageTriggerExtension : SeriesPoint3DSourceBaseTriggerExtension {
		/// <summary>
		/// Points is a SeriesPoint3DCollection instance, read and written as a whole through
		/// PointsProperty; this accessor does not touch individual points.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPoint3DStorage), "Points")]
		public DevExpress.Xpf.Charts.SeriesPoint3DCollection Points { get { return GetValue<DevExpress.Xpf.Charts.SeriesPoint3DCollection>(DevExpress.Xpf.Charts.SeriesPoint3DStorage.PointsProperty, typeof(DevExpress.Xpf.Charts.SeriesPoint3DStorage)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPoint3DStorage.PointsProperty, value); } }
	}
	#endregion #SeriesPoint3DStorageTriggerExtension
	#region Series3DStorageStyle
	/// <summary>
	/// Style for Series3DStorage on top of Series3DSourceBaseStyle; like the point storage style,
	/// it contributes only a target-type override.
	/// </summary>
	public class Series3DStorageStyle : Series3DSourceBaseStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.Series3DStorage); }
	}
	#endregion #Series3DStorageStyle
	#region Series3DStorageTriggerExtension
	/// <summary>
	/// Trigger extension for Series3DStorage that adds the Series collection, absent from
	/// Series3DStorageStyle.
	/// </summary>
	public class Series3DStorageTriggerExtension : Series3DSourceBaseTriggerExtension {
		/// <summary>
		/// Series is a Series3DCollection read and written as one object through SeriesProperty,
		/// owned by Series3DStorage.
		/// </summary>
		[Category("Elements")]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Series3DStorage), "Series")]
		public DevExpress.Xpf.Charts.Series3DCollection Series { get { return GetValue<DevExpress.Xpf.Charts.Series3DCollection>(DevExpress.Xpf.Charts.Series3DStorage.SeriesProperty, typeof(DevExpress.Xpf.Charts.Series3DStorage)); } set { SetValue(DevExpress.Xpf.Charts.Series3DStorage.SeriesProperty, value); } }
	}
	#endregion #Series3DStorageTriggerExtension
	#region SeriesPointItemPresentationStyle
	/// <summary>
	/// Style for SeriesPointItemPresentation, derived from PanelStyle so it also carries that
	/// base's members. Both of its own properties, Model and PointItem, and their _Source pairs are
	/// hidden from browsing and from editor listings.
	/// </summary>
	public class SeriesPointItemPresentationStyle : PanelStyle {
		/// <summary>
		/// Browsable(false) keeps Model out of property grids and EditorBrowsable(Never) keeps it
		/// out of code completion, but it stays public and can still be set from code or markup.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation), "Model")]
		public DevExpress.Xpf.Charts.PointModel Model { get { return GetValue<DevExpress.Xpf.Charts.PointModel>(DevExpress.Xpf.Charts.SeriesPointItemPresentation.ModelProperty, typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPointItemPresentation.ModelProperty, value); } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation), "Model")]
		public System.Windows.Markup.MarkupExtension Model_Source { get { return GetSource_(DevExpress.Xpf.Charts.SeriesPointItemPresentation.ModelProperty); } set { SetSource(DevExpress.Xpf.Charts.SeriesPointItemPresentation.ModelProperty, value); } }
		/// <summary>
		/// PointItem uses the same hiding attributes as Model and stores a SeriesPointItem through
		/// PointItemProperty.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation), "PointItem")]
		public DevExpress.Xpf.Charts.SeriesPointItem PointItem { get { return GetValue<DevExpress.Xpf.Charts.SeriesPointItem>(DevExpress.Xpf.Charts.SeriesPointItemPresentation.PointItemProperty, typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation)); } set { SetValue(DevExpress.Xpf.Charts.SeriesPointItemPresentation.PointItemProperty, value); } }
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation), "PointItem")]
		public System.Windows.Markup.MarkupExtension PointItem_Source { get { return GetSource_(DevExpress.Xpf.Charts.SeriesPointItemPresentation.PointItemProperty); } set { SetSource(DevExpress.Xpf.Charts.SeriesPointItemPresentation.PointItemProperty, value); } }
		/// <summary>
		/// Reports SeriesPointItemPresentation as the target, closing the pattern shared by every
		/// style class here: typed accessors over the target's dependency properties plus this
		/// override.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.SeriesPointItemPresentation); }
	}
	#endregion #SeriesPointItemPresentationStyle
}
