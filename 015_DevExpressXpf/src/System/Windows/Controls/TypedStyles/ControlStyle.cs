/*
 * Exposes the dependency properties and two routed events of the WPF Control class as ordinary
 * typed CLR members on a style object, so a style aimed at Control can be written with plain
 * property assignments. Every value property forwards to the inherited GetValue and SetValue,
 * keyed by the matching Control dependency property. Each one also has a companion property with
 * the _Source suffix, which forwards to GetSource_ and SetSource with a markup extension instead
 * of a concrete value. The two events forward to the inherited AddHandler and RemoveHandler. This
 * class declares no fields, so all storage and application of these entries happens in the base
 * style class.
 */
namespace System.Windows.Controls.TypedStyles {
	public class ControlStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		/// <summary>
		/// Fixes the style's target to Control. Every getter below also passes typeof(Control) next
		/// to its key, so these two must name the same type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(Control);
		}
		/// <summary>
		/// Background and Background_Source show the pattern repeated for every property in this
		/// class. Both are keyed by Control.BackgroundProperty: one carries a Brush value, and the
		/// other carries a markup extension, such as a binding or resource reference, that supplies
		/// the value indirectly. Adding a new property means writing both halves with the same
		/// dependency property key.
		/// </summary>
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Description("Gets or sets a brush that describes the background of a control. ")]
		public System.Windows.Media.Brush Background {
			// The getter reads back through the generic overload with the owner type, while the
			// setter passes the value untyped; only the C# property type limits what can be stored
			// here.
			get { return GetValue<System.Windows.Media.Brush>(Control.BackgroundProperty, typeof(Control)); }
			set { SetValue(Control.BackgroundProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a brush that describes the background of a control. ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension Background_Source {
			// Returns the stored markup extension object itself, as the return type shows, not the
			// value it would later resolve to.
			get { return GetSource_(Control.BackgroundProperty); }
			set { SetSource(Control.BackgroundProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a brush that describes the border background of a control. ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush BorderBrush {
			get { return GetValue<System.Windows.Media.Brush>(Control.BorderBrushProperty, typeof(Control)); }
			set { SetValue(Control.BorderBrushProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a brush that describes the border background of a control. ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension BorderBrush_Source {
			get { return GetSource_(Control.BorderBrushProperty); }
			set { SetSource(Control.BorderBrushProperty, value); }
		}
		/// <summary>
		/// BorderThickness and Padding use Thickness, a struct. Reading the property gives a copy,
		/// so changing one side of that copy has no effect on the style. To change a side, build a
		/// new Thickness and assign it back.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the border thickness of a control.  ")]
		[System.ComponentModel.Category("Appearance")]
		public Thickness BorderThickness {
			get { return GetValue<Thickness>(Control.BorderThicknessProperty, typeof(Control)); }
			set { SetValue(Control.BorderThicknessProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the border thickness of a control.  ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension BorderThickness_Source {
			get { return GetSource_(Control.BorderThicknessProperty); }
			set { SetSource(Control.BorderThicknessProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font family of the control.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.FontFamily FontFamily {
			get { return GetValue<System.Windows.Media.FontFamily>(Control.FontFamilyProperty, typeof(Control)); }
			set { SetValue(Control.FontFamilyProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font family of the control.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension FontFamily_Source {
			get { return GetSource_(Control.FontFamilyProperty); }
			set { SetSource(Control.FontFamilyProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font size.   ")]
		[System.ComponentModel.Category("Appearance")]
		public double FontSize {
			get { return GetValue<double>(Control.FontSizeProperty, typeof(Control)); }
			set { SetValue(Control.FontSizeProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font size.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension FontSize_Source {
			get { return GetSource_(Control.FontSizeProperty); }
			set { SetSource(Control.FontSizeProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the degree to which a font is condensed or expanded on the screen.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.FontStretch FontStretch {
			get { return GetValue<System.Windows.FontStretch>(Control.FontStretchProperty, typeof(Control)); }
			set { SetValue(Control.FontStretchProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the degree to which a font is condensed or expanded on the screen.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension FontStretch_Source {
			get { return GetSource_(Control.FontStretchProperty); }
			set { SetSource(Control.FontStretchProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font style.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.FontStyle FontStyle {
			get { return GetValue<System.Windows.FontStyle>(Control.FontStyleProperty, typeof(Control)); }
			set { SetValue(Control.FontStyleProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the font style.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension FontStyle_Source {
			get { return GetSource_(Control.FontStyleProperty); }
			set { SetSource(Control.FontStyleProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the weight or thickness of the specified font.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.FontWeight FontWeight {
			get { return GetValue<System.Windows.FontWeight>(Control.FontWeightProperty, typeof(Control)); }
			set { SetValue(Control.FontWeightProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the weight or thickness of the specified font.   ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension FontWeight_Source {
			get { return GetSource_(Control.FontWeightProperty); }
			set { SetSource(Control.FontWeightProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a brush that describes the foreground color.    ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Media.Brush Foreground {
			get { return GetValue<System.Windows.Media.Brush>(Control.ForegroundProperty, typeof(Control)); }
			set { SetValue(Control.ForegroundProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a brush that describes the foreground color.    ")]
		[System.ComponentModel.Category("Appearance")]
		public System.Windows.Markup.MarkupExtension Foreground_Source {
			get { return GetSource_(Control.ForegroundProperty); }
			set { SetSource(Control.ForegroundProperty, value); }
		}
		/// <summary>
		/// The Category and Description attributes only affect how design-time property grids group
		/// and describe these members. Content alignment goes under Layout with Padding, and
		/// IsTabStop and TabIndex go under Behavior; none of this changes how the style behaves.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the horizontal alignment of the control's content.    ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.HorizontalAlignment HorizontalContentAlignment {
			get { return GetValue<System.Windows.HorizontalAlignment>(Control.HorizontalContentAlignmentProperty, typeof(Control)); }
			set { SetValue(Control.HorizontalContentAlignmentProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the horizontal alignment of the control's content.    ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.Markup.MarkupExtension HorizontalContentAlignment_Source {
			get { return GetSource_(Control.HorizontalContentAlignmentProperty); }
			set { SetSource(Control.HorizontalContentAlignmentProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that indicates whether a control is included in tab navigation.   ")]
		[System.ComponentModel.Category("Behavior")]
		public bool IsTabStop {
			get { return GetValue<bool>(Control.IsTabStopProperty, typeof(Control)); }
			set { SetValue(Control.IsTabStopProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that indicates whether a control is included in tab navigation.   ")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IsTabStop_Source {
			get { return GetSource_(Control.IsTabStopProperty); }
			set { SetSource(Control.IsTabStopProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the padding inside a control.   ")]
		[System.ComponentModel.Category("Layout")]
		public Thickness Padding {
			get { return GetValue<Thickness>(Control.PaddingProperty, typeof(Control)); }
			set { SetValue(Control.PaddingProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the padding inside a control.   ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.Markup.MarkupExtension Padding_Source {
			get { return GetSource_(Control.PaddingProperty); }
			set { SetSource(Control.PaddingProperty, value); }
		}
		/// <summary>
		/// Like IsTabStop above, TabIndex is a value-type property. It follows the same pairing, so
		/// the int here and TabIndex_Source share one key.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a value that determines the order in which elements receive focus when the user navigates through controls by using the TAB key.   ")]
		[System.ComponentModel.Category("Behavior")]
		public int TabIndex {
			get { return GetValue<int>(Control.TabIndexProperty, typeof(Control)); }
			set { SetValue(Control.TabIndexProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that determines the order in which elements receive focus when the user navigates through controls by using the TAB key.   ")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension TabIndex_Source {
			get { return GetSource_(Control.TabIndexProperty); }
			set { SetSource(Control.TabIndexProperty, value); }
		}
		/// <summary>
		/// Template has a Description but no Category attribute, so property grids show it in their
		/// default group rather than under Appearance or Layout.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a control template.   ")]
		public System.Windows.Controls.ControlTemplate Template {
			get { return GetValue<System.Windows.Controls.ControlTemplate>(Control.TemplateProperty, typeof(Control)); }
			set { SetValue(Control.TemplateProperty, value); }
		}
		/// <summary>
		/// Lets the control template come from a markup extension, for example a resource lookup,
		/// instead of a ControlTemplate instance assigned directly.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a control template.   ")]
		public System.Windows.Markup.MarkupExtension Template_Source {
			get { return GetSource_(Control.TemplateProperty); }
			set { SetSource(Control.TemplateProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the vertical alignment of the control's content.    ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.VerticalAlignment VerticalContentAlignment {
			get { return GetValue<System.Windows.VerticalAlignment>(Control.VerticalContentAlignmentProperty, typeof(Control)); }
			set { SetValue(Control.VerticalContentAlignmentProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the vertical alignment of the control's content.    ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.Markup.MarkupExtension VerticalContentAlignment_Source {
			get { return GetSource_(Control.VerticalContentAlignmentProperty); }
			set { SetSource(Control.VerticalContentAlignmentProperty, value); }
		}
		/// <summary>
		/// The events have no delegate fields. Add and remove pass the handler to the base
		/// AddHandler and RemoveHandler together with Control's routed event identifier, so
		/// handlers are kept wherever the base class keeps them.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a mouse button is clicked two or more times. ")]
		public event System.Windows.Input.MouseButtonEventHandler MouseDoubleClick {
			add { AddHandler(Control.MouseDoubleClickEvent, value); }
			remove { RemoveHandler(Control.MouseDoubleClickEvent, value); }
		} 
		/// <summary>
		/// Uses the same forwarding for the preview variant, keyed by
		/// Control.PreviewMouseDoubleClickEvent. The two identifiers are separate keys, so a
		/// handler added through one event is not added to the other.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a user clicks the mouse button two or more times. ")]
		public event System.Windows.Input.MouseButtonEventHandler PreviewMouseDoubleClick {
			add { AddHandler(Control.PreviewMouseDoubleClickEvent, value); }
			remove { RemoveHandler(Control.PreviewMouseDoubleClickEvent, value); }
		} 
	}
}
