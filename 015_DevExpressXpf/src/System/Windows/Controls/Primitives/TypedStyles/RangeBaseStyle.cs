namespace System.Windows.Controls.Primitives.TypedStyles {
	using System.Windows;
	using System.Windows.Media.Animation;
	using System.Windows.Controls;
	using System.Windows.Markup;
	using System.ComponentModel;
	/// <summary>
	/// A typed style for RangeBase controls. Each range property comes as a double and as a _Source
	/// markup-extension twin, and both forms write the same dependency property. Maximum, Minimum
	/// and Value are set independently here, so keeping Value between Minimum and Maximum is left
	/// to the RangeBase control itself. For example, Minimum 0, Maximum 10 and Value 15 in one
	/// style would each be applied as given, and the control then decides the effective Value.
	/// ValueChanged attaches handlers through AddHandler with the routed event, so handlers run for
	/// every range control the style applies to, and a style holding a handler keeps a reference to
	/// it for as long as the style is alive.
	/// </summary>
	public class RangeBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Descendants such as sliders and scroll bars derive from RangeBase, so this style type
		/// fits them as well.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(RangeBase); }
		/// <summary>
		/// Gets or sets a value to be added to or subtracted from the "System.Windows.Controls.Primitives.RangeBase.Value"  of a "System.Windows.Controls.Primitives.RangeBase"  control.  
		/// </summary>
		[Description("Gets or sets a value to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\"  of a \"System.Windows.Controls.Primitives.RangeBase\"  control.  "), Category("Behavior"), ]
		public double LargeChange { get { return GetValue<double>(RangeBase.LargeChangeProperty, typeof(RangeBase)); } set { SetValue(RangeBase.LargeChangeProperty, value); } }
				/// <summary>
		/// Gets or sets a value to be added to or subtracted from the "System.Windows.Controls.Primitives.RangeBase.Value"  of a "System.Windows.Controls.Primitives.RangeBase"  control.  
		/// </summary>
		[Description("Gets or sets a value to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\"  of a \"System.Windows.Controls.Primitives.RangeBase\"  control.  "), Category("Behavior"), ]
		public MarkupExtension LargeChange_Source { get { return GetSource_(RangeBase.LargeChangeProperty); } set { SetSource(RangeBase.LargeChangeProperty, value); } }
				/// <summary>
		/// Gets or sets the highest possible "System.Windows.Controls.Primitives.RangeBase.Value"  of the range element.  
		/// </summary>
		[Category("Behavior"), Description("Gets or sets the highest possible \"System.Windows.Controls.Primitives.RangeBase.Value\"  of the range element.  "), ]
		public double Maximum { get { return GetValue<double>(RangeBase.MaximumProperty, typeof(RangeBase)); } set { SetValue(RangeBase.MaximumProperty, value); } }
				/// <summary>
		/// Gets or sets the highest possible "System.Windows.Controls.Primitives.RangeBase.Value"  of the range element.  
		/// </summary>
		[Category("Behavior"), Description("Gets or sets the highest possible \"System.Windows.Controls.Primitives.RangeBase.Value\"  of the range element.  "), ]
		public MarkupExtension Maximum_Source { get { return GetSource_(RangeBase.MaximumProperty); } set { SetSource(RangeBase.MaximumProperty, value); } }
				/// <summary>
		/// Gets or sets the "System.Windows.Controls.Primitives.RangeBase.Minimum"  possible "System.Windows.Controls.Primitives.RangeBase.Value"  of the range element.  
		/// </summary>
		[Category("Behavior"), Description("Gets or sets the \"System.Windows.Controls.Primitives.RangeBase.Minimum\"  possible \"System.Windows.Controls.Primitives.RangeBase.Value\"  of the range element.  "), ]
		public double Minimum { get { return GetValue<double>(RangeBase.MinimumProperty, typeof(RangeBase)); } set { SetValue(RangeBase.MinimumProperty, value); } }
				/// <summary>
		/// Gets or sets the "System.Windows.Controls.Primitives.RangeBase.Minimum"  possible "System.Windows.Controls.Primitives.RangeBase.Value"  of the range element.  
		/// </summary>
		[Description("Gets or sets the \"System.Windows.Controls.Primitives.RangeBase.Minimum\"  possible \"System.Windows.Controls.Primitives.RangeBase.Value\"  of the range element.  "), Category("Behavior"), ]
		public MarkupExtension Minimum_Source { get { return GetSource_(RangeBase.MinimumProperty); } set { SetSource(RangeBase.MinimumProperty, value); } }
				/// <summary>
		/// Gets or sets a "System.Windows.Controls.Primitives.RangeBase.Value"  to be added to or subtracted from the "System.Windows.Controls.Primitives.RangeBase.Value"  of a "System.Windows.Controls.Primitives.RangeBase"  control.  
		/// </summary>
		[Description("Gets or sets a \"System.Windows.Controls.Primitives.RangeBase.Value\"  to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\"  of a \"System.Windows.Controls.Primitives.RangeBase\"  control.  "), Category("Behavior"), ]
		public double SmallChange { get { return GetValue<double>(RangeBase.SmallChangeProperty, typeof(RangeBase)); } set { SetValue(RangeBase.SmallChangeProperty, value); } }
				/// <summary>
		/// Gets or sets a "System.Windows.Controls.Primitives.RangeBase.Value"  to be added to or subtracted from the "System.Windows.Controls.Primitives.RangeBase.Value"  of a "System.Windows.Controls.Primitives.RangeBase"  control.  
		/// </summary>
		[Category("Behavior"), Description("Gets or sets a \"System.Windows.Controls.Primitives.RangeBase.Value\"  to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\"  of a \"System.Windows.Controls.Primitives.RangeBase\"  control.  "), ]
		public MarkupExtension SmallChange_Source { get { return GetSource_(RangeBase.SmallChangeProperty); } set { SetSource(RangeBase.SmallChangeProperty, value); } }
				/// <summary>
		/// Gets or sets the current magnitude of the range control.  
		/// </summary>
		[Description("Gets or sets the current magnitude of the range control.  "), Category("Behavior"), ]
		public double Value { get { return GetValue<double>(RangeBase.ValueProperty, typeof(RangeBase)); } set { SetValue(RangeBase.ValueProperty, value); } }
				/// <summary>
		/// Gets or sets the current magnitude of the range control.  
		/// </summary>
		[Description("Gets or sets the current magnitude of the range control.  "), Category("Behavior"), ]
		public MarkupExtension Value_Source { get { return GetSource_(RangeBase.ValueProperty); } set { SetSource(RangeBase.ValueProperty, value); } }
		/// <summary>
		/// Occurs when the range value changes. 
		/// </summary>
		[Description("Occurs when the range value changes. "), Category("Behavior"), ]
		public event RoutedPropertyChangedEventHandler<double> ValueChanged { add { AddHandler(RangeBase.ValueChangedEvent, value); } remove { RemoveHandler(RangeBase.ValueChangedEvent, value); } }
	}
}
