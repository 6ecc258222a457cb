/*
 * Exposes the dependency properties of the chart's Axis2D as typed CLR properties on a style
 * object, so reads and writes are checked by the compiler instead of being keyed by name. Each
 * Axis2D property appears twice. A typed property's getter calls GetValue<T> with the Axis2D
 * dependency property and typeof(Axis2D), and its setter calls SetValue. A companion with the
 * suffix _Source passes a MarkupExtension through GetSource_ and SetSource for the same dependency
 * property. No field is declared, so whatever those inherited methods store is the only state.
 * System.ComponentModel attributes group members for designers or hide them, and System.Obsolete
 * flags members that have replacements.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Derives from AxisStyle, and calls GetValue&lt;T&gt;, SetValue, GetSource_ and SetSource on
	/// this without declaring them. Any change to how values are stored, resolved or applied
	/// therefore belongs outside this class, which only maps names and types onto Axis2D dependency
	/// properties.
	/// </summary>
	public class Axis2DStyle : AxisStyle {	//Axis2D
		/// <summary>
		/// Overrides the base hook with Axis2D. Every dependency property referenced below is a
		/// static field of Axis2D, so the type reported here and the owner of each property agree.
		/// Pointing this at another type while keeping these properties would break that pairing.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(Axis2D); }
		#region dstp
		#region Alignment
		/// <summary>
		/// Alignment is typed as the AxisAlignment enum. The getter's type argument and the
		/// setter's value type both match it, so an integer or a different enum is rejected at
		/// compile time. The DXTypedStyleDescription attribute names the Axis2D property as a plain
		/// string, which the compiler does not check, so renaming the Axis2D property means editing
		/// the string by hand.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Alignment")]
		public global::DevExpress.Xpf.Charts.AxisAlignment Alignment {
			// The getter hands over both AlignmentProperty and typeof(Axis2D), while the setter
			// below passes only the property and the value. The owner type therefore reaches the
			// read path alone; this split holds for every typed property in the class.
			get { return this.GetValue<global::DevExpress.Xpf.Charts.AxisAlignment>(global::DevExpress.Xpf.Charts.Axis2D.AlignmentProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.AlignmentProperty, value); }
		}
		/// <summary>
		/// Companion for the same AlignmentProperty that takes a MarkupExtension, the WPF base type
		/// of constructs such as Binding and StaticResource, instead of an AxisAlignment. Both
		/// members share one key, so assigning both writes one Axis2D property through two
		/// different inherited methods. Which one prevails is decided by those methods, not here.
		/// </summary>
		[System.ComponentModel.Category("Layout")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Alignment")]
		public System.Windows.Markup.MarkupExtension Alignment_Source {
			// GetSource_ takes the dependency property alone, with no type argument or owner type,
			// unlike the typed getter above it.
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.AlignmentProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.AlignmentProperty, value); }
		}
		#endregion
		#region AutoScaleBreaks
		/// <summary>
		/// AutoScaleBreaks is a class type, so null compiles as a value. What the inherited
		/// SetValue does with null is decided there. It sits in the "Elements" category together
		/// with the scale break, strip, constant line and custom label members.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "AutoScaleBreaks")]
		public global::DevExpress.Xpf.Charts.AutoScaleBreaks AutoScaleBreaks {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.AutoScaleBreaks>(global::DevExpress.Xpf.Charts.Axis2D.AutoScaleBreaksProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.AutoScaleBreaksProperty, value); }
		}
		/// <summary>
		/// Markup-extension counterpart of AutoScaleBreaks, keyed on the same
		/// AutoScaleBreaksProperty and carrying the same Category and description attributes.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "AutoScaleBreaks")]
		public System.Windows.Markup.MarkupExtension AutoScaleBreaks_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.AutoScaleBreaksProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.AutoScaleBreaksProperty, value); }
		}
		#endregion
		#region Brush
		/// <summary>
		/// Typed as the WPF Brush base class, so any brush subclass, such as a solid colour or a
		/// gradient, compiles here. It is the only member in the "Brushes" category. The similar
		/// ScaleBreakBrush further down carries no category and is hidden instead.
		/// </summary>
		[System.ComponentModel.Category("Brushes")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Brush")]
		public System.Windows.Media.Brush Brush {
			get { return this.GetValue<System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Axis2D.BrushProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.BrushProperty, value); }
		}
		/// <summary>
		/// Source form of Brush. A resource lookup expressed as a markup extension goes here, while
		/// a concrete Brush instance goes in the typed property.
		/// </summary>
		[System.ComponentModel.Category("Brushes")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Brush")]
		public System.Windows.Markup.MarkupExtension Brush_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.BrushProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.BrushProperty, value); }
		}
		#endregion
		#region ConstantLineBehindItemsSource
		/// <summary>
		/// First of a trio of items source, item template and item template selector. The same trio
		/// repeats for constant lines in front, custom labels, scale breaks, strips and pane
		/// visibility. Each member of a trio is forwarded on its own, so setting one never touches
		/// the other two in this class. Typed as non-generic IEnumerable, so any sequence compiles
		/// and the item type is not checked.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemsSource")]
		public System.Collections.IEnumerable ConstantLineBehindItemsSource {
			// As with every items source here, the getter's type argument is IEnumerable. A value
			// read back is only known to be enumerable, not to be the concrete collection that was
			// assigned.
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemsSourceProperty, value); }
		}
		/// <summary>
		/// Lets the collection for constant lines behind the items come from a markup extension,
		/// keyed on ConstantLineBehindItemsSourceProperty like the typed member above.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemsSource")]
		public System.Windows.Markup.MarkupExtension ConstantLineBehindItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemsSourceProperty, value); }
		}
		#endregion
		#region ConstantLineBehindItemTemplate
		/// <summary>
		/// A WPF DataTemplate describes the visual tree built for one data item. This one pairs by
		/// name with ConstantLineBehindItemsSource, but this class does not link the two; each goes
		/// to its own Axis2D property.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemTemplate")]
		public System.Windows.DataTemplate ConstantLineBehindItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the behind-items template, which lets a template defined in a
		/// resource dictionary be referenced rather than set inline.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemTemplate")]
		public System.Windows.Markup.MarkupExtension ConstantLineBehindItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateProperty, value); }
		}
		#endregion
		#region ConstantLineBehindItemTemplateSelector
		/// <summary>
		/// A WPF DataTemplateSelector picks a DataTemplate per item through its SelectTemplate
		/// override. This property only stores the selector object. How it ranks against
		/// ConstantLineBehindItemTemplate is left to Axis2D.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ConstantLineBehindItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Source companion of the behind-items selector, sharing
		/// ConstantLineBehindItemTemplateSelectorProperty with it.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineBehindItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ConstantLineBehindItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineBehindItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region ConstantLineInFrontItemsSource
		/// <summary>
		/// Front-side counterpart of ConstantLineBehindItemsSource with the same IEnumerable type
		/// and "Elements" category. The two write separate Axis2D properties, so filling one does
		/// not fill the other.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemsSource")]
		public System.Collections.IEnumerable ConstantLineInFrontItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemsSourceProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the in-front items source.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemsSource")]
		public System.Windows.Markup.MarkupExtension ConstantLineInFrontItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemsSourceProperty, value); }
		}
		#endregion
		#region ConstantLineInFrontItemTemplate
		/// <summary>
		/// Template for in-front constant line items. It is typed exactly like its behind-items
		/// twin, so the compiler cannot catch a template assigned to the wrong side.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemTemplate")]
		public System.Windows.DataTemplate ConstantLineInFrontItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateProperty, value); }
		}
		/// <summary>
		/// Source companion of the in-front template, keyed on
		/// ConstantLineInFrontItemTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemTemplate")]
		public System.Windows.Markup.MarkupExtension ConstantLineInFrontItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateProperty, value); }
		}
		#endregion
		#region ConstantLineInFrontItemTemplateSelector
		/// <summary>
		/// Selector for in-front constant line items; it only stores the DataTemplateSelector
		/// instance.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ConstantLineInFrontItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the in-front selector.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ConstantLineInFrontItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ConstantLineInFrontItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ConstantLineInFrontItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region CrosshairAxisLabelOptions
		/// <summary>
		/// CrosshairAxisLabelOptions is the member that the Obsolete messages on
		/// CrosshairLabelPattern and CrosshairLabelVisibility point to, through its Pattern and
		/// Visibility properties. New styles should set crosshair label text and visibility through
		/// the object stored here.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairAxisLabelOptions")]
		public global::DevExpress.Xpf.Charts.CrosshairAxisLabelOptions CrosshairAxisLabelOptions {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.CrosshairAxisLabelOptions>(global::DevExpress.Xpf.Charts.Axis2D.CrosshairAxisLabelOptionsProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CrosshairAxisLabelOptionsProperty, value); }
		}
		/// <summary>
		/// Source form of CrosshairAxisLabelOptions, sharing CrosshairAxisLabelOptionsProperty with
		/// the typed member.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairAxisLabelOptions")]
		public System.Windows.Markup.MarkupExtension CrosshairAxisLabelOptions_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CrosshairAxisLabelOptionsProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CrosshairAxisLabelOptionsProperty, value); }
		}
		#endregion
		#region CrosshairLabelPattern
		/// <summary>
		/// Obsolete without the error flag, so referencing it still compiles but yields a compiler
		/// warning carrying the attribute's message. EditorBrowsable Never hides it from
		/// IntelliSense for code that references the compiled assembly, and Browsable(false) hides
		/// it from property grids. It has no Category, since it is not shown in a grid anyway.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelPattern")]
		[System.Obsolete("The Axis2D.CrosshairLabelPattern property is obsolete now. Use the CrosshairAxisLabelOptions.Pattern property instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public string CrosshairLabelPattern {
			// A string, so null and the empty string both compile as values. Its getter and setter
			// still forward to CrosshairLabelPatternProperty like any other member, so existing
			// assignments keep working despite the warning.
			get { return this.GetValue<string>(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelPatternProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelPatternProperty, value); }
		}
		/// <summary>
		/// The source twin repeats all four attributes of CrosshairLabelPattern. Both members warn
		/// on use and are hidden from editors in the same way.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelPattern")]
		[System.Obsolete("The Axis2D.CrosshairLabelPattern property is obsolete now. Use the CrosshairAxisLabelOptions.Pattern property instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension CrosshairLabelPattern_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelPatternProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelPatternProperty, value); }
		}
		#endregion
		#region CrosshairLabelTemplate
		/// <summary>
		/// CrosshairLabelTemplate is not obsolete, unlike its pattern and visibility neighbours. It
		/// sits in "Appearance" with CrosshairAxisLabelOptions and forwards a DataTemplate.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelTemplate")]
		public System.Windows.DataTemplate CrosshairLabelTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelTemplateProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the crosshair label template.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelTemplate")]
		public System.Windows.Markup.MarkupExtension CrosshairLabelTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelTemplateProperty, value); }
		}
		#endregion
		#region CrosshairLabelVisibility
		/// <summary>
		/// Obsolete and hidden in the same way as CrosshairLabelPattern; its message names
		/// CrosshairAxisLabelOptions.Visibility as the replacement.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelVisibility")]
		[System.Obsolete("The Axis2D.CrosshairLabelVisibility property is obsolete now. Use the CrosshairAxisLabelOptions.Visibility property instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Nullable<bool> CrosshairLabelVisibility {
			// Nullable<bool>, so three values are possible: true, false and null. What null means
			// is decided by Axis2D, not here.
			get { return this.GetValue<System.Nullable<bool>>(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelVisibilityProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelVisibilityProperty, value); }
		}
		/// <summary>
		/// Source twin of the obsolete crosshair visibility member, carrying the same Obsolete,
		/// EditorBrowsable and Browsable attributes.
		/// </summary>
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CrosshairLabelVisibility")]
		[System.Obsolete("The Axis2D.CrosshairLabelVisibility property is obsolete now. Use the CrosshairAxisLabelOptions.Visibility property instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension CrosshairLabelVisibility_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelVisibilityProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CrosshairLabelVisibilityProperty, value); }
		}
		#endregion
		#region CustomLabelItemsSource
		/// <summary>
		/// Items source for custom axis labels, again a non-generic IEnumerable with no item type
		/// check.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemsSource")]
		public System.Collections.IEnumerable CustomLabelItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemsSourceProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the custom label items source.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemsSource")]
		public System.Windows.Markup.MarkupExtension CustomLabelItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemsSourceProperty, value); }
		}
		#endregion
		#region CustomLabelItemTemplate
		/// <summary>
		/// DataTemplate for custom label items. It pairs by name with CustomLabelItemsSource and is
		/// forwarded independently.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemTemplate")]
		public System.Windows.DataTemplate CustomLabelItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateProperty, value); }
		}
		/// <summary>
		/// Source companion of the custom label template.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemTemplate")]
		public System.Windows.Markup.MarkupExtension CustomLabelItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateProperty, value); }
		}
		#endregion
		#region CustomLabelItemTemplateSelector
		/// <summary>
		/// Selector for custom label items, forwarded as a plain DataTemplateSelector reference.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector CustomLabelItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the custom label selector.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "CustomLabelItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension CustomLabelItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.CustomLabelItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region LabelVisibilityMode
		/// <summary>
		/// Typed as the AxisLabelVisibilityMode enum and grouped under "Elements", unlike the other
		/// visibility members, which sit in "Behavior".
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "LabelVisibilityMode")]
		public global::DevExpress.Xpf.Charts.AxisLabelVisibilityMode LabelVisibilityMode {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.AxisLabelVisibilityMode>(global::DevExpress.Xpf.Charts.Axis2D.LabelVisibilityModeProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.LabelVisibilityModeProperty, value); }
		}
		/// <summary>
		/// Source companion of LabelVisibilityMode, keyed on LabelVisibilityModeProperty.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "LabelVisibilityMode")]
		public System.Windows.Markup.MarkupExtension LabelVisibilityMode_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.LabelVisibilityModeProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.LabelVisibilityModeProperty, value); }
		}
		#endregion
		#region Reverse
		/// <summary>
		/// A plain bool, so unlike Visible it cannot express an undecided state. Reading it always
		/// yields true or false.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Reverse")]
		public bool Reverse {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Charts.Axis2D.ReverseProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ReverseProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of Reverse. A binding or resource supplying a bool would be set
		/// here rather than in the typed property.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Reverse")]
		public System.Windows.Markup.MarkupExtension Reverse_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ReverseProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ReverseProperty, value); }
		}
		#endregion
		#region ScaleBreakBrush
		/// <summary>
		/// Hidden from IntelliSense and property grids like the obsolete members, but with no
		/// Obsolete attribute. Code that sets it therefore compiles without any warning. It also
		/// has no Category.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakBrush")]
		public System.Windows.Media.Brush ScaleBreakBrush {
			// Typed as Brush like the visible Brush member above, but keyed on
			// ScaleBreakBrushProperty, so the two never share a value.
			get { return this.GetValue<System.Windows.Media.Brush>(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakBrushProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakBrushProperty, value); }
		}
		/// <summary>
		/// Source twin of ScaleBreakBrush, hidden in the same way and likewise free of warnings.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakBrush")]
		public System.Windows.Markup.MarkupExtension ScaleBreakBrush_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakBrushProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakBrushProperty, value); }
		}
		#endregion
		#region ScaleBreakItemsSource
		/// <summary>
		/// Items source for scale breaks. AutoScaleBreaks and ScaleBreakOptions are separate Axis2D
		/// properties that this class forwards on their own, with no coordination between them
		/// here.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemsSource")]
		public System.Collections.IEnumerable ScaleBreakItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemsSourceProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the scale break items source.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemsSource")]
		public System.Windows.Markup.MarkupExtension ScaleBreakItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemsSourceProperty, value); }
		}
		#endregion
		#region ScaleBreakItemTemplate
		/// <summary>
		/// DataTemplate for scale break items, forwarded to ScaleBreakItemTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemTemplate")]
		public System.Windows.DataTemplate ScaleBreakItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateProperty, value); }
		}
		/// <summary>
		/// Source companion of the scale break template.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemTemplate")]
		public System.Windows.Markup.MarkupExtension ScaleBreakItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateProperty, value); }
		}
		#endregion
		#region ScaleBreakItemTemplateSelector
		/// <summary>
		/// Selector for scale break items, stored as a DataTemplateSelector reference.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ScaleBreakItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the scale break selector.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ScaleBreakItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region ScaleBreakOptions
		/// <summary>
		/// ScaleBreakOptions is a class type in the "Elements" group, so null compiles as a value.
		/// Its own members are not reached through this style; only the whole object is forwarded.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakOptions")]
		public global::DevExpress.Xpf.Charts.ScaleBreakOptions ScaleBreakOptions {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.ScaleBreakOptions>(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakOptionsProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakOptionsProperty, value); }
		}
		/// <summary>
		/// Source companion of ScaleBreakOptions.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScaleBreakOptions")]
		public System.Windows.Markup.MarkupExtension ScaleBreakOptions_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakOptionsProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScaleBreakOptionsProperty, value); }
		}
		#endregion
		#region ScrollingRange
		/// <summary>
		/// Obsolete with a message naming Axis2D.VisualRange and AxisBase.WholeRange as
		/// replacements, and hidden from IntelliSense and grids. It keeps a "Common" category, but
		/// Browsable(false) keeps it out of grids regardless. Attribute order differs from its twin
		/// below, which has no effect in C#.
		/// </summary>
		[System.Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation.")]
		[System.ComponentModel.Category("Common")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScrollingRange")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public global::DevExpress.Xpf.Charts.AxisRange ScrollingRange {
			// Typed as AxisRange, while VisualRange below is typed Range. A value read from here
			// cannot be assigned there without a conversion that this class does not provide.
			get { return this.GetValue<global::DevExpress.Xpf.Charts.AxisRange>(global::DevExpress.Xpf.Charts.Axis2D.ScrollingRangeProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ScrollingRangeProperty, value); }
		}
		/// <summary>
		/// Source twin of ScrollingRange, carrying the same Obsolete message and hiding attributes,
		/// so using it also produces a compiler warning.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ScrollingRange")]
		[System.Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Windows.Markup.MarkupExtension ScrollingRange_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ScrollingRangeProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ScrollingRangeProperty, value); }
		}
		#endregion
		#region StripItemsSource
		/// <summary>
		/// Items source for axis strips, the fifth of the items-source, template and selector
		/// trios.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemsSource")]
		public System.Collections.IEnumerable StripItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.StripItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.StripItemsSourceProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the strip items source.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemsSource")]
		public System.Windows.Markup.MarkupExtension StripItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.StripItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.StripItemsSourceProperty, value); }
		}
		#endregion
		#region StripItemTemplate
		/// <summary>
		/// DataTemplate for strip items, forwarded to StripItemTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemTemplate")]
		public System.Windows.DataTemplate StripItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateProperty, value); }
		}
		/// <summary>
		/// Source companion of the strip template.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemTemplate")]
		public System.Windows.Markup.MarkupExtension StripItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateProperty, value); }
		}
		#endregion
		#region StripItemTemplateSelector
		/// <summary>
		/// Selector for strip items, stored as a DataTemplateSelector reference.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector StripItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the strip selector.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "StripItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension StripItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.StripItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region Thickness
		/// <summary>
		/// An int, so fractional thicknesses cannot be expressed through this style. Negative
		/// values compile too; any range check lives in Axis2D or the inherited SetValue, not here.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Thickness")]
		public int Thickness {
			get { return this.GetValue<int>(global::DevExpress.Xpf.Charts.Axis2D.ThicknessProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ThicknessProperty, value); }
		}
		/// <summary>
		/// Source companion of Thickness, keyed on ThicknessProperty.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Thickness")]
		public System.Windows.Markup.MarkupExtension Thickness_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ThicknessProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ThicknessProperty, value); }
		}
		#endregion
		#region TickmarksCrossAxis
		/// <summary>
		/// Bool in "Presentation". It is separate from TickmarksVisible, so turning tickmarks off
		/// does not reset this value in the style.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksCrossAxis")]
		public bool TickmarksCrossAxis {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksCrossAxisProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksCrossAxisProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of TickmarksCrossAxis.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksCrossAxis")]
		public System.Windows.Markup.MarkupExtension TickmarksCrossAxis_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksCrossAxisProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksCrossAxisProperty, value); }
		}
		#endregion
		#region TickmarksLength
		/// <summary>
		/// Integer length for major tickmarks. Minor tickmarks have their own TickmarksMinorLength,
		/// and this class does not relate the two, so nothing stops a minor length larger than the
		/// major one.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksLength")]
		public int TickmarksLength {
			get { return this.GetValue<int>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksLengthProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksLengthProperty, value); }
		}
		/// <summary>
		/// Source companion of TickmarksLength.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksLength")]
		public System.Windows.Markup.MarkupExtension TickmarksLength_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksLengthProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksLengthProperty, value); }
		}
		#endregion
		#region TickmarksMinorLength
		/// <summary>
		/// Integer length for minor tickmarks, forwarded to TickmarksMinorLengthProperty
		/// independently of the major length.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorLength")]
		public int TickmarksMinorLength {
			get { return this.GetValue<int>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorLengthProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorLengthProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of TickmarksMinorLength.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorLength")]
		public System.Windows.Markup.MarkupExtension TickmarksMinorLength_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorLengthProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorLengthProperty, value); }
		}
		#endregion
		#region TickmarksMinorThickness
		/// <summary>
		/// Integer thickness for minor tickmarks. It is separate from both TickmarksThickness and
		/// the axis Thickness.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorThickness")]
		public int TickmarksMinorThickness {
			get { return this.GetValue<int>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorThicknessProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorThicknessProperty, value); }
		}
		/// <summary>
		/// Source companion of TickmarksMinorThickness.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorThickness")]
		public System.Windows.Markup.MarkupExtension TickmarksMinorThickness_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorThicknessProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorThicknessProperty, value); }
		}
		#endregion
		#region TickmarksMinorVisible
		/// <summary>
		/// Bool grouped under "Behavior", while the length and thickness members of the same
		/// tickmarks sit in "Presentation". A designer therefore shows the minor tickmark settings
		/// in two groups.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorVisible")]
		public bool TickmarksMinorVisible {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorVisibleProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorVisibleProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of TickmarksMinorVisible.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksMinorVisible")]
		public System.Windows.Markup.MarkupExtension TickmarksMinorVisible_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorVisibleProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksMinorVisibleProperty, value); }
		}
		#endregion
		#region TickmarksThickness
		/// <summary>
		/// Integer thickness for major tickmarks, forwarded to TickmarksThicknessProperty.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksThickness")]
		public int TickmarksThickness {
			get { return this.GetValue<int>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksThicknessProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksThicknessProperty, value); }
		}
		/// <summary>
		/// Source companion of TickmarksThickness.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksThickness")]
		public System.Windows.Markup.MarkupExtension TickmarksThickness_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksThicknessProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksThicknessProperty, value); }
		}
		#endregion
		#region TickmarksVisible
		/// <summary>
		/// Bool in "Behavior". It is forwarded independently of TickmarksMinorVisible, so each of
		/// the two flags must be set on its own.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksVisible")]
		public bool TickmarksVisible {
			get { return this.GetValue<bool>(global::DevExpress.Xpf.Charts.Axis2D.TickmarksVisibleProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.TickmarksVisibleProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of TickmarksVisible.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "TickmarksVisible")]
		public System.Windows.Markup.MarkupExtension TickmarksVisible_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.TickmarksVisibleProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.TickmarksVisibleProperty, value); }
		}
		#endregion
		#region VisibilityInPaneItemsSource
		/// <summary>
		/// Items source for per-pane visibility entries, the last of the six items-source, template
		/// and selector trios.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemsSource")]
		public System.Collections.IEnumerable VisibilityInPaneItemsSource {
			get { return this.GetValue<System.Collections.IEnumerable>(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemsSourceProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemsSourceProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the pane visibility items source.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemsSource")]
		public System.Windows.Markup.MarkupExtension VisibilityInPaneItemsSource_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemsSourceProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemsSourceProperty, value); }
		}
		#endregion
		#region VisibilityInPaneItemTemplate
		/// <summary>
		/// DataTemplate for pane visibility items, forwarded to
		/// VisibilityInPaneItemTemplateProperty.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemTemplate")]
		public System.Windows.DataTemplate VisibilityInPaneItemTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateProperty, value); }
		}
		/// <summary>
		/// Source companion of the pane visibility template.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemTemplate")]
		public System.Windows.Markup.MarkupExtension VisibilityInPaneItemTemplate_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateProperty, value); }
		}
		#endregion
		#region VisibilityInPaneItemTemplateSelector
		/// <summary>
		/// Selector for pane visibility items, stored as a DataTemplateSelector reference.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector VisibilityInPaneItemTemplateSelector {
			get { return this.GetValue<System.Windows.Controls.DataTemplateSelector>(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateSelectorProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateSelectorProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of the pane visibility selector.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisibilityInPaneItemTemplateSelector")]
		public System.Windows.Markup.MarkupExtension VisibilityInPaneItemTemplateSelector_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateSelectorProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.VisibilityInPaneItemTemplateSelectorProperty, value); }
		}
		#endregion
		#region Visible
		/// <summary>
		/// Nullable&lt;bool&gt;, unlike the plain bool flags such as Reverse, so null is a third
		/// value alongside true and false. The getter asks GetValue for Nullable&lt;bool&gt;, and
		/// any other type argument would no longer match the property's declared type.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Visible")]
		public System.Nullable<bool> Visible {
			get { return this.GetValue<System.Nullable<bool>>(global::DevExpress.Xpf.Charts.Axis2D.VisibleProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.VisibleProperty, value); }
		}
		/// <summary>
		/// Source companion of Visible. A binding here could supply a nullable bool where the typed
		/// setter needs a literal.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "Visible")]
		public System.Windows.Markup.MarkupExtension Visible_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.VisibleProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.VisibleProperty, value); }
		}
		#endregion
		#region VisualRange
		/// <summary>
		/// Typed as Range and grouped under "Common", together with the obsolete ScrollingRange.
		/// Range is a class type, so null compiles as a value.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisualRange")]
		public global::DevExpress.Xpf.Charts.Range VisualRange {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.Range>(global::DevExpress.Xpf.Charts.Axis2D.VisualRangeProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.VisualRangeProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of VisualRange, keyed on VisualRangeProperty.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "VisualRange")]
		public System.Windows.Markup.MarkupExtension VisualRange_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.VisualRangeProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.VisualRangeProperty, value); }
		}
		#endregion
		#region ResolveOverlappingOptions
		/// <summary>
		/// Typed as AxisLabelResolveOverlappingOptions in "Behavior". It sits after VisualRange,
		/// outside the alphabetical run of the other regions; member order in a class does not
		/// change behaviour.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ResolveOverlappingOptions")]
		public global::DevExpress.Xpf.Charts.AxisLabelResolveOverlappingOptions ResolveOverlappingOptions {
			get { return this.GetValue<global::DevExpress.Xpf.Charts.AxisLabelResolveOverlappingOptions>(global::DevExpress.Xpf.Charts.Axis2D.ResolveOverlappingOptionsProperty, typeof(global::DevExpress.Xpf.Charts.Axis2D)); }
			set { this.SetValue(global::DevExpress.Xpf.Charts.Axis2D.ResolveOverlappingOptionsProperty, value); }
		}
		/// <summary>
		/// Source companion of ResolveOverlappingOptions, the last pair inside the dstp region.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[global::DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(global::DevExpress.Xpf.Charts.Axis2D), "ResolveOverlappingOptions")]
		public System.Windows.Markup.MarkupExtension ResolveOverlappingOptions_Source {
			get { return this.GetSource_(global::DevExpress.Xpf.Charts.Axis2D.ResolveOverlappingOptionsProperty); }
			set { this.SetSource(global::DevExpress.Xpf.Charts.Axis2D.ResolveOverlappingOptionsProperty, value); }
		}
		#endregion
		#endregion
	}
}
