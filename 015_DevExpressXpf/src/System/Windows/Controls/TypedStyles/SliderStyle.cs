using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls.Primitives;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.ComponentModel;
using System.Windows.Automation;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;

namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// A typification style for the <see cref="System.Windows.Controls.Slider" /> control.
	/// </summary>
	public class SliderStyle : RangeBaseStyle { 
		/// <summary>
		/// Gets the type to which the style is targeted.
		/// </summary>
		/// <returns>The type of the type to which the style is targeted.</returns>
		protected override Type GetTargetType() { return typeof(System.Windows.Controls.Slider); }

		#region Dependency Properties

		/// <summary>
		/// Gets or sets whether a tooltip that contains the current value of the <see cref="System.Windows.Controls.Slider"/> 
		/// displays when the <see cref="System.Windows.Controls.Primitives.Track.Thumb"/> is pressed. If a tooltip is displayed, this
		/// property also specifies the placement of the tooltip. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets whether a tooltip that contains the current value of the \"System.Windows.Controls.Slider\" " +
			" displays when the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" is pressed. If a tooltip is displayed, this property also specifies the placement of the tooltip. ")]
		public System.Windows.Controls.Primitives.AutoToolTipPlacement AutoToolTipPlacement {
			// The getter asks for the value as set on this style, passing Slider as the owner
			// type; the setter stores a plain value for the Slider dependency property.
			get { return this.GetValue<System.Windows.Controls.Primitives.AutoToolTipPlacement>(System.Windows.Controls.Slider.AutoToolTipPlacementProperty, typeof(System.Windows.Controls.Slider)); }
			// Setting a plain value here and setting AutoToolTipPlacement_Source both address the
			// same Slider property, so a maintainer should treat them as two routes to one
			// setting.
			set { SetValue(System.Windows.Controls.Slider.AutoToolTipPlacementProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "AutoToolTipPlacement".
		/// </summary>
		/// <value>The source of the "AutoToolTipPlacement".</value>
		[Category("Behavior")]
		[Description("Gets or sets whether a tooltip that contains the current value of the \"System.Windows.Controls.Slider\" " +
			" displays when the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" is pressed. If a tooltip is displayed, this property also specifies the placement of the tooltip. ")]
		public System.Windows.Markup.MarkupExtension AutoToolTipPlacement_Source {
			// The Source pair lets a markup extension, such as a binding or resource reference,
			// supply the value instead of a constant; it shares the property key with the plain
			// accessor above.
			get { return GetSource_(System.Windows.Controls.Slider.AutoToolTipPlacementProperty); }
			// The extension is handed to SetSource as is and resolved there, not here.
			set { SetSource(System.Windows.Controls.Slider.AutoToolTipPlacementProperty, value); }
		}

		/// <summary>
		/// Gets or sets the number of digits that are displayed to the right side of the decimal point for the <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/> 
		/// of the <see cref="System.Windows.Controls.Slider"/> in a tooltip. 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the number of digits that are displayed to the right side of the decimal point for the \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of the \"System.Windows.Controls.Slider\" " +
			" in a tooltip. ")]
		public int AutoToolTipPrecision {
			// The precision is a count of decimal digits for the tooltip text; for example 2 shows
			// a value of 3.14159 as 3.14.
			get { return this.GetValue<int>(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "AutoToolTipPrecision".
		/// </summary>
		/// <value>The source of the "AutoToolTipPrecision".</value>
		[Category("Appearance")]
		[Description("Gets or sets the number of digits that are displayed to the right side of the decimal point for the \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of the \"System.Windows.Controls.Slider\" " +
			" in a tooltip. ")]
		public System.Windows.Markup.MarkupExtension AutoToolTipPrecision_Source {
			// Source form of AutoToolTipPrecision, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty); }
			set { SetSource(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty, value); }
		}

		/// <summary>
		/// Gets or sets the amount of time in milliseconds that a <see cref="System.Windows.Controls.Primitives.RepeatButton"/> 
		/// waits, while it is pressed, before a command to move the <see cref="System.Windows.Controls.Primitives.Thumb"/>
		/// executes, such as a <see cref="System.Windows.Controls.Slider.DecreaseLarge"/> command. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets the amount of time in milliseconds that a \"System.Windows.Controls.Primitives.RepeatButton\" " +
			" waits, while it is pressed, before a command to move the \"System.Windows.Controls.Primitives.Thumb\" " +
			" executes, such as a \"System.Windows.Controls.Slider.DecreaseLarge\" " +
			" command. ")]
		public int Delay {
			// Delay and Interval are both in milliseconds and are passed through unchanged; no
			// range check happens in this class.
			get { return this.GetValue<int>(System.Windows.Controls.Slider.DelayProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.DelayProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "Delay".
		/// </summary>
		/// <value>The source of the "Delay".</value>
		[Category("Behavior")]
		[Description("Gets or sets the amount of time in milliseconds that a \"System.Windows.Controls.Primitives.RepeatButton\" " +
			" waits, while it is pressed, before a command to move the \"System.Windows.Controls.Primitives.Thumb\" " +
			" executes, such as a \"System.Windows.Controls.Slider.DecreaseLarge\" " +
			" command. ")]
		public System.Windows.Markup.MarkupExtension Delay_Source {
			// Source form of Delay, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.DelayProperty); }
			set { SetSource(System.Windows.Controls.Slider.DelayProperty, value); }
		}

		/// <summary>
		/// Gets or sets the amount of time in milliseconds between increase or decrease commands when a 
		/// user clicks the <see cref="System.Windows.Controls.Primitives.RepeatButton"/> of a <see cref="System.Windows.Controls.Slider"/> .  
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets the amount of time in milliseconds between increase or decrease commands when a " +
			"user clicks the \"System.Windows.Controls.Primitives.RepeatButton\" " +
			" of a \"System.Windows.Controls.Slider\" . ")]
		public int Interval {
			// Interval is the repeat period once Delay has passed; for example Delay 500 and
			// Interval 33 wait half a second, then repeat about thirty times a second.
			get { return this.GetValue<int>(System.Windows.Controls.Slider.IntervalProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IntervalProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "Interval".
		/// </summary>
		/// <value>The source of the "Interval".</value>
		[Category("Behavior")]
		[Description("Gets or sets the amount of time in milliseconds between increase or decrease commands when a " +
			"user clicks the \"System.Windows.Controls.Primitives.RepeatButton\" " +
			" of a \"System.Windows.Controls.Slider\" . ")]
		public System.Windows.Markup.MarkupExtension Interval_Source {
			// Source form of Interval, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.IntervalProperty); }
			set { SetSource(System.Windows.Controls.Slider.IntervalProperty, value); }
		}

		/// <summary>
		/// Gets or sets the direction of increasing value. 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the direction of increasing value. ")]
		public bool IsDirectionReversed {
			// Reversing direction places the Maximum at the start of the track instead of the end.
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsDirectionReversedProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsDirectionReversedProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsDirectionReversed".
		/// </summary>
		/// <value>The source of the "IsDirectionReversed".</value>
		[Category("Appearance")]
		[Description("Gets or sets the direction of increasing value. ")]
		public System.Windows.Markup.MarkupExtension IsDirectionReversed_Source {
			// Source form of IsDirectionReversed, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.IsDirectionReversedProperty); }
			set { SetSource(System.Windows.Controls.Slider.IsDirectionReversedProperty, value); }
		}

		/// <summary>
		/// Gets or sets a value that indicates whether the <see cref="System.Windows.Controls.Primitives.Track.Thumb"/> of a 
		/// <see cref="System.Windows.Controls.Slider"/> moves immediately to the location of the mouse click that occurs while
		/// the mouse pointer pauses on the <see cref="System.Windows.Controls.Slider"/> track. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" of a \"System.Windows.Controls.Slider\" " +
			" moves immediately to the location of the mouse click that occurs while the mouse pointer pauses on the \"System.Windows.Controls.Slider\" " +
			" track. " +
			" ")]
		public bool IsMoveToPointEnabled {
			// The flag is stored as given; this class does not check it against any other setting.
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsMoveToPointEnabled".
		/// </summary>
		/// <value>The source of the "IsMoveToPointEnabled".</value>
		[Category("Behavior")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" of a \"System.Windows.Controls.Slider\" " +
			" moves immediately to the location of the mouse click that occurs while the mouse pointer pauses on the \"System.Windows.Controls.Slider\" " +
			" track. " +
			" ")]
		public System.Windows.Markup.MarkupExtension IsMoveToPointEnabled_Source {
			// Source form of IsMoveToPointEnabled, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty); }
			set { SetSource(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets a value that indicates whether the <see cref="System.Windows.Controls.Slider"/> displays a selection
		/// range along the <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Slider\" " +
			" displays a selection range along the \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public bool IsSelectionRangeEnabled {
			// SelectionStart and SelectionEnd only have a visible effect while this flag is true.
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsSelectionRangeEnabled".
		/// </summary>
		/// <value>The source of the "IsSelectionRangeEnabled".</value>
		[Category("Appearance")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Slider\" " +
			" displays a selection range along the \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Markup.MarkupExtension IsSelectionRangeEnabled_Source {
			// Source form of IsSelectionRangeEnabled, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty); }
			set { SetSource(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets a value that indicates whether the <see cref="System.Windows.Controls.Slider"/> automatically moves
		/// the <see cref="System.Windows.Controls.Primitives.Track.Thumb"/> to the closest tick mark. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Slider\" " +
			" automatically moves the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" to the closest tick mark. " +
			" ")]
		public bool IsSnapToTickEnabled {
			// Snapping uses the Ticks collection when it is set and otherwise TickFrequency, so
			// both should be set consistently with this flag.
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "IsSnapToTickEnabled".
		/// </summary>
		/// <value>The source of the "IsSnapToTickEnabled".</value>
		[Category("Behavior")]
		[Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Slider\" " +
			" automatically moves the \"System.Windows.Controls.Primitives.Track.Thumb\" " +
			" to the closest tick mark. " +
			" ")]
		public System.Windows.Markup.MarkupExtension IsSnapToTickEnabled_Source {
			// Source form of IsSnapToTickEnabled, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty); }
			set { SetSource(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets the orientation of a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Description("Gets or sets the orientation of a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public Orientation Orientation {
			// Orientation carries no Category attribute, unlike its neighbours, so it appears
			// uncategorised in property grids.
			get { return this.GetValue<Orientation>(System.Windows.Controls.Slider.OrientationProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.OrientationProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "Orientation".
		/// </summary>
		/// <value>The source of the "Orientation".</value>
		[Description("Gets or sets the orientation of a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Markup.MarkupExtension Orientation_Source {
			// Source form of Orientation, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.OrientationProperty); }
			set { SetSource(System.Windows.Controls.Slider.OrientationProperty, value); }
		}

		/// <summary>
		/// Gets or sets the largest value of a specified selection for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the largest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public double SelectionEnd {
			// SelectionEnd and SelectionStart are stored independently here; nothing in this class
			// keeps Start at or below End.
			get { return this.GetValue<double>(System.Windows.Controls.Slider.SelectionEndProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.SelectionEndProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "SelectionEnd".
		/// </summary>
		/// <value>The source of the "SelectionEnd".</value>
		[Category("Appearance")]
		[Description("Gets or sets the largest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Markup.MarkupExtension SelectionEnd_Source {
			// Source form of SelectionEnd, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.SelectionEndProperty); }
			set { SetSource(System.Windows.Controls.Slider.SelectionEndProperty, value); }
		}

		/// <summary>
		/// Gets or sets the smallest value of a specified selection for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the smallest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public double SelectionStart {
			// The value is passed through as given; no ordering against SelectionEnd is enforced
			// in this class.
			get { return this.GetValue<double>(System.Windows.Controls.Slider.SelectionStartProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.SelectionStartProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "SelectionStart".
		/// </summary>
		/// <value>The source of the "SelectionStart".</value>
		[Category("Appearance")]
		[Description("Gets or sets the smallest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Markup.MarkupExtension SelectionStart_Source {
			// Source form of SelectionStart, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.SelectionStartProperty); }
			set { SetSource(System.Windows.Controls.Slider.SelectionStartProperty, value); }
		}

		/// <summary>
		/// Gets or sets the interval between tick marks. 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks. " +
			" ")]
		public double TickFrequency {
			// TickFrequency is a spacing in value units; for example 0 to 100 with frequency 10
			// gives eleven ticks.
			get { return this.GetValue<double>(System.Windows.Controls.Slider.TickFrequencyProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TickFrequencyProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "TickFrequency".
		/// </summary>
		/// <value>The source of the "TickFrequency".</value>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks. " +
			" ")]
		public System.Windows.Markup.MarkupExtension TickFrequency_Source {
			// Source form of TickFrequency, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.TickFrequencyProperty); }
			set { SetSource(System.Windows.Controls.Slider.TickFrequencyProperty, value); }
		}

		/// <summary>
		/// Gets or sets the position of tick marks with respect to the <see cref="System.Windows.Controls.Primitives.Track"/> 
		/// of the <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the position of tick marks with respect to the \"System.Windows.Controls.Primitives.Track\" " +
			" of the \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Controls.Primitives.TickPlacement TickPlacement {
			// Tick placement only affects where marks are drawn, not the snapping behaviour.
			get { return this.GetValue<System.Windows.Controls.Primitives.TickPlacement>(System.Windows.Controls.Slider.TickPlacementProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TickPlacementProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "TickPlacement".
		/// </summary>
		/// <value>The source of the "TickPlacement".</value>
		[Category("Appearance")]
		[Description("Gets or sets the position of tick marks with respect to the \"System.Windows.Controls.Primitives.Track\" " +
			" of the \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public System.Windows.Markup.MarkupExtension TickPlacement_Source {
			// Source form of TickPlacement, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.TickPlacementProperty); }
			set { SetSource(System.Windows.Controls.Slider.TickPlacementProperty, value); }
		}

		/// <summary>
		/// Gets or sets the positions of the tick marks to display for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the positions of the tick marks to display for a \"System.Windows.Controls.Slider\" " +
			". ")]
		public System.Windows.Media.DoubleCollection Ticks {
			// The collection instance is stored by reference, so later changes to it may show
			// through in the style.
			get { return this.GetValue<System.Windows.Media.DoubleCollection>(System.Windows.Controls.Slider.TicksProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TicksProperty, value); }
		}

		/// <summary>
		/// Gets or sets source of the "Ticks".
		/// </summary>
		/// <value>The source of the "Ticks".</value>
		[Category("Appearance")]
		[Description("Gets or sets the positions of the tick marks to display for a \"System.Windows.Controls.Slider\" " +
			". ")]
		public System.Windows.Markup.MarkupExtension Ticks_Source {
			// Source form of Ticks, keyed on the same Slider property.
			get { return GetSource_(System.Windows.Controls.Slider.TicksProperty); }
			set { SetSource(System.Windows.Controls.Slider.TicksProperty, value); }
		}



		#endregion
	}
}
