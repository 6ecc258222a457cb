#pragma warning disable 1591

namespace DevExpress.Xpf.Charts.TypedStyles {

	/// <summary>
	/// EditorBrowsable(Never) and Browsable(false) keep the class out of IntelliSense and the
	/// property grid. Obsolete makes every reference to it compile with a warning that points to
	/// Range. The trigger class below carries the same three attributes, so the style and trigger
	/// pair stay hidden and deprecated together.
	/// </summary>
	[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
	[System.Obsolete("The AxisRange class is obsolete now. Use the Range class instead.")]
	[System.ComponentModel.BrowsableAttribute(false)]
	public class AxisRangeStyle : ChartNonVisualElementStyle {
		/// <summary>
		/// Reports AxisRange as the element type the style targets. Every accessor below is keyed
		/// on an AxisRange dependency property, so changing this type without changing those
		/// identifiers would leave the two out of step.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(AxisRange); }
		/// <summary>
		/// Declared as object, so the style accepts a value of any type and GetValue&lt;object&gt;
		/// hands it back without a typed conversion. The description attribute links this property
		/// to the AxisRange member named by the string "MaxValue", so a rename on either side must
		/// keep that string in step.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValue")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public object MaxValue {
			get { return this.GetValue<object>(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty, value); }
		}
		/// <summary>
		/// Shares MaxValueProperty with MaxValue but holds a MarkupExtension, for example a binding
		/// or a resource lookup written in XAML, through GetSource_/SetSource instead of a plain
		/// value.
		/// </summary>
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValue")]
		public System.Windows.Markup.MarkupExtension MaxValue_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty, value); }
		}
		/// <summary>
		/// A separate double-typed dependency property, MaxValueInternalProperty, not the same
		/// identifier as MaxValue. Setting one through this class does nothing to the other, and no
		/// range check or conversion between them happens here.
		/// </summary>
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValueInternal")]
		public double MaxValueInternal {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValueInternal")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public System.Windows.Markup.MarkupExtension MaxValueInternal_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty, value); }
		}
		/// <summary>
		/// Mirrors MaxValue on MinValueProperty. As there, the property is typed object, and this
		/// class makes no check that the value is below MaxValue.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValue")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public object MinValue {
			get { return this.GetValue<object>(DevExpress.Xpf.Charts.AxisRange.MinValueProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MinValueProperty, value); }
		}
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValue")]
		public System.Windows.Markup.MarkupExtension MinValue_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisRange.MinValueProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisRange.MinValueProperty, value); }
		}
		/// <summary>
		/// The double counterpart of MinValue, keyed on its own MinValueInternalProperty; it works
		/// like MaxValueInternal.
		/// </summary>
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValueInternal")]
		public double MinValueInternal {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValueInternal")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public System.Windows.Markup.MarkupExtension MinValueInternal_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty, value); }
		}
		/// <summary>
		/// GetValue&lt;bool&gt; returns the stored value as a bool. Like its siblings it sits in
		/// the Behavior category, so a property grid groups all five AxisRange entries together.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "SideMarginsEnabled")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public bool SideMarginsEnabled {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty, value); }
		}
		/// <summary>
		/// The MarkupExtension route for SideMarginsEnabledProperty. Use it when the flag must come
		/// from a binding or resource rather than a literal true or false.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "SideMarginsEnabled")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public System.Windows.Markup.MarkupExtension SideMarginsEnabled_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty); }
			set { SetSource(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty, value); }
		}
	}
	/// <summary>
	/// The trigger-side twin of AxisRangeStyle, derived from ChartNonVisualElementTriggerExtension
	/// as the style derives from ChartNonVisualElementStyle. It repeats the five value properties
	/// over the same identifiers but has no MarkupExtension members. Adding an AxisRange property
	/// therefore means adding it here as well as, with its _Source pair, in the style.
	/// </summary>
	[System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
	[System.Obsolete("The AxisRange class is obsolete now. Use the Range class instead.")]
	[System.ComponentModel.BrowsableAttribute(false)]
	public class AxisRangeTriggerExtension : ChartNonVisualElementTriggerExtension {
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValue")]
		public object MaxValue {
			get { return this.GetValue<object>(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MaxValueProperty, value); }
		}
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MaxValueInternal")]
		public double MaxValueInternal {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MaxValueInternalProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValue")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		public object MinValue {
			get { return this.GetValue<object>(DevExpress.Xpf.Charts.AxisRange.MinValueProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MinValueProperty, value); }
		}
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "MinValueInternal")]
		public double MinValueInternal {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.MinValueInternalProperty, value); }
		}
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Behavior)]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(AxisRange), "SideMarginsEnabled")]
		public bool SideMarginsEnabled {
			// The same getter and setter shape as in the style: typeof(AxisRange) on reads and the
			// shared AxisRange identifier on writes.
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty, typeof(AxisRange)); }
			set { SetValue(DevExpress.Xpf.Charts.AxisRange.SideMarginsEnabledProperty, value); }
		}
	}
}

#pragma warning restore 1591
