/*
 * Exposes the settings of Bubble3DSeriesView as typed properties on a style and on a trigger
 * extension, so markup can set them by name instead of through raw dependency property keys. Each
 * typed getter calls the inherited GetValue with the view's static property key, the view type and
 * the expected value type. Each setter hands that same key and the new value to SetValue. The
 * style adds a MarkupExtension-typed _Source twin for each property, routed through GetSource_ and
 * SetSource on the same key; the trigger extension carries only the typed properties. Neither
 * class declares fields, so all values sit in inherited storage.
 */
using System;
using DevExpress.Xpf.Charts.Native;
	namespace DevExpress.Xpf.Charts.TypedStyles {
		/// <summary>
		/// Style whose entries all target Bubble3DSeriesView, built on Marker3DSeriesViewStyle. It
		/// adds six property pairs, and each pair is a typed value plus a _Source that both address
		/// one dependency property key.
		/// </summary>
		public class Bubble3DSeriesViewStyle : Marker3DSeriesViewStyle {
			/// <summary>
			/// Reports Bubble3DSeriesView as the type this style applies to. Keep it in step with
			/// the typeof arguments and property keys below, which all name the same type.
			/// </summary>
			protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView); }
			/// <summary>
			/// Category places AutoSize under Presentation in a property grid. The attribute order
			/// differs from the other entries, but attribute order carries no meaning in C#.
			/// </summary>
			[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "AutoSize"), System.ComponentModel.Category("Presentation")]
			public bool AutoSize { get { return this.GetValue<System.Boolean>(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty, value); } }
			/// <summary>
			/// Lets AutoSize come from a MarkupExtension, such as a binding or resource lookup. It
			/// goes through GetSource_, so it returns the stored extension object, not a resolved
			/// boolean.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "AutoSize")]
			public System.Windows.Markup.MarkupExtension AutoSize_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty, value); } }
			/// <summary>
			/// MaxSize is a double passed to SetValue unchanged; this accessor does no clamping or
			/// NaN check.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MaxSize")]
			public double MaxSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MaxSize")]
			public System.Windows.Markup.MarkupExtension MaxSize_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty, value); } }
			/// <summary>
			/// MinSize and MaxSize use independent keys and nothing here compares them. A style can
			/// set MinSize 10 and MaxSize 5 without this class objecting.
			/// </summary>
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MinSize")]
			public double MinSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MinSize")]
			public System.Windows.Markup.MarkupExtension MinSize_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty, value); } }
			/// <summary>
			/// Weight is filed under Common, unlike the Presentation sizes above and the Data
			/// entries below; that only changes where a property grid lists it.
			/// </summary>
			[System.ComponentModel.Category("Common"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weight")]
			public double Weight { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty, value); } }
			[System.ComponentModel.Category("Common"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weight")]
			public System.Windows.Markup.MarkupExtension Weight_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty, value); } }
			/// <summary>
			/// The data member name is a plain string. The accessor does no lookup or validation,
			/// so an empty or misspelled name is stored as given.
			/// </summary>
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "WeightDataMember")]
			public string WeightDataMember { get { return this.GetValue<System.String>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty, value); } }
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "WeightDataMember")]
			public System.Windows.Markup.MarkupExtension WeightDataMember_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty, value); } }
			/// <summary>
			/// GetValue is asked for exactly IEnumerable&lt;double&gt;, matching the property type,
			/// and the setter forwards the sequence without enumerating it here.
			/// </summary>
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weights")]
			public System.Collections.Generic.IEnumerable<double> Weights { get { return this.GetValue<System.Collections.Generic.IEnumerable<System.Double>>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty, value); } }
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weights")]
			public System.Windows.Markup.MarkupExtension Weights_Source { get { return GetSource_(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty); } set { SetSource(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty, value); } }
		}
		/// <summary>
		/// Trigger-side counterpart built on Marker3DSeriesViewTriggerExtension. It repeats the
		/// style's six typed properties with the same keys and categories, but has no _Source
		/// members and no GetTargetType override, so values are given directly.
		/// </summary>
		public class Bubble3DSeriesViewTriggerExtension : Marker3DSeriesViewTriggerExtension {
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "AutoSize")]
			public bool AutoSize { get { return this.GetValue<System.Boolean>(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.AutoSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MaxSize")]
			public double MaxSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.MaxSizeProperty, value); } }
			[System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "MinSize")]
			public double MinSize { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.MinSizeProperty, value); } }
			/// <summary>
			/// As in the style, Weight uses Bubble3DSeriesView.WeightProperty, so a trigger and a
			/// style that set Weight address the same key.
			/// </summary>
			[System.ComponentModel.Category("Common"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weight")]
			public double Weight { get { return this.GetValue<System.Double>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightProperty, value); } }
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "WeightDataMember")]
			public string WeightDataMember { get { return this.GetValue<System.String>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightDataMemberProperty, value); } }
			/// <summary>
			/// Any IEnumerable&lt;double&gt; is accepted, including an empty sequence or null, and
			/// is forwarded to SetValue like any other value.
			/// </summary>
			[System.ComponentModel.Category("Data"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView), "Weights")]
			public System.Collections.Generic.IEnumerable<double> Weights { get { return this.GetValue<System.Collections.Generic.IEnumerable<System.Double>>(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty, typeof(DevExpress.Xpf.Charts.Bubble3DSeriesView)); } set { SetValue(DevExpress.Xpf.Charts.Bubble3DSeriesView.WeightsProperty, value); } }
		}
	}
