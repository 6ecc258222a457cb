/*
 * Builds the BubbleSeries3D style and trigger extension on top of the MarkerSeries3D versions.
 * Model, LabelPosition and Transform come from the base classes, and this file adds the
 * bubble-specific properties. Each property is a thin wrapper: the getter calls GetValue with a
 * BubbleSeries3D dependency-property field and the series type, and the setter calls SetValue with
 * the same field. The style class pairs each value property with a MarkupExtension _Source
 * accessor, while the trigger class has value properties only. ValueToDisplay is kept in both
 * classes but hidden from designers and marked obsolete.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	public class BubbleSeries3DStyle : MarkerSeries3DStyle {
		/// <summary>
		/// Overrides MarkerSeries3DStyle's target type, which itself overrides XYSeries3DStyle's,
		/// so the most derived class reports BubbleSeries3D.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(BubbleSeries3D); }
		
		/// <summary>
		/// AutoSize, MaxSize and MinSize share the "Behavior" category; each setter hands its value
		/// to SetValue unchanged.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "AutoSize")]
		public bool AutoSize {
			get { return this.GetValue<bool>(BubbleSeries3D.AutoSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.AutoSizeProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "AutoSize")]
		public MarkupExtension AutoSize_Source {
			get { return this.GetSource_(BubbleSeries3D.AutoSizeProperty); }
			set { this.SetSource(BubbleSeries3D.AutoSizeProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MaxSize")]
		public double MaxSize {
			get { return this.GetValue<double>(BubbleSeries3D.MaxSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.MaxSizeProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MaxSize")]
		public MarkupExtension MaxSize_Source {
			get { return this.GetSource_(BubbleSeries3D.MaxSizeProperty); }
			set { this.SetSource(BubbleSeries3D.MaxSizeProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MinSize")]
		public double MinSize {
			get { return this.GetValue<double>(BubbleSeries3D.MinSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.MinSizeProperty, value); }
		}
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MinSize")]
		public MarkupExtension MinSize_Source {
			get { return this.GetSource_(BubbleSeries3D.MinSizeProperty); }
			set { this.SetSource(BubbleSeries3D.MinSizeProperty, value); }
		}
		
		/// <summary>
		/// WeightDataMember is a string stored like any other property, and a null assignment is
		/// forwarded to SetValue as given.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "WeightDataMember")]
		public string WeightDataMember {
			get { return this.GetValue<string>(BubbleSeries3D.WeightDataMemberProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.WeightDataMemberProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "WeightDataMember")]
		public MarkupExtension WeightDataMember_Source {
			get { return this.GetSource_(BubbleSeries3D.WeightDataMemberProperty); }
			set { this.SetSource(BubbleSeries3D.WeightDataMemberProperty, value); }
		}
		
		/// <summary>
		/// Browsable(false) hides this property from property grids, EditorBrowsable(Never) hides
		/// it from IntelliSense, and Obsolete makes compiled uses raise a warning. The accessors
		/// still forward to ValueToDisplayProperty like every other property here.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "ValueToDisplay")]
		[System.Obsolete("")]
		public DevExpress.Xpf.Charts.BubbleLabelValueToDisplay ValueToDisplay {
			get { return this.GetValue<DevExpress.Xpf.Charts.BubbleLabelValueToDisplay>(BubbleSeries3D.ValueToDisplayProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.ValueToDisplayProperty, value); }
		}
		/// <summary>
		/// Carries the same attributes as ValueToDisplay in a different order; attribute order does
		/// not change their effect.
		/// </summary>
		[System.Obsolete("")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "ValueToDisplay")]
		public MarkupExtension ValueToDisplay_Source {
			get { return this.GetSource_(BubbleSeries3D.ValueToDisplayProperty); }
			set { this.SetSource(BubbleSeries3D.ValueToDisplayProperty, value); }
		}
		
		/// <summary>
		/// Weight and WeightDataMember are separate keys, WeightProperty and
		/// WeightDataMemberProperty, both placed in the "Data" category.
		/// </summary>
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "Weight")]
		public double Weight {
			get { return this.GetValue<double>(BubbleSeries3D.WeightProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.WeightProperty, value); }
		}
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "Weight")]
		public MarkupExtension Weight_Source {
			get { return this.GetSource_(BubbleSeries3D.WeightProperty); }
			set { this.SetSource(BubbleSeries3D.WeightProperty, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart deriving from MarkerSeries3DTriggerExtension; it repeats each bubble
	/// value property but omits every _Source form.
	/// </summary>
	public class BubbleSeries3DTriggerExtension : MarkerSeries3DTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "AutoSize")]
		public bool AutoSize {
			get { return this.GetValue<bool>(BubbleSeries3D.AutoSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.AutoSizeProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MaxSize")]
		public double MaxSize {
			get { return this.GetValue<double>(BubbleSeries3D.MaxSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.MaxSizeProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "MinSize")]
		public double MinSize {
			get { return this.GetValue<double>(BubbleSeries3D.MinSizeProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.MinSizeProperty, value); }
		}
		
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "WeightDataMember")]
		public string WeightDataMember {
			get { return this.GetValue<string>(BubbleSeries3D.WeightDataMemberProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.WeightDataMemberProperty, value); }
		}
		
		/// <summary>
		/// Hidden and obsolete here as in the style class, so a trigger can still set
		/// ValueToDisplay, but designers and IntelliSense will not offer it.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "ValueToDisplay")]
		public DevExpress.Xpf.Charts.BubbleLabelValueToDisplay ValueToDisplay {
			get { return this.GetValue<DevExpress.Xpf.Charts.BubbleLabelValueToDisplay>(BubbleSeries3D.ValueToDisplayProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.ValueToDisplayProperty, value); }
		}
		
		[System.ComponentModel.Category("Data")]
		[DXTypedStyleDescription(typeof(BubbleSeries3D), "Weight")]
		public double Weight {
			get { return this.GetValue<double>(BubbleSeries3D.WeightProperty, typeof(BubbleSeries3D)); }
			set { this.SetValue(BubbleSeries3D.WeightProperty, value); }
		}
	}
}
