using System.Windows;
using System.Windows.Media;
using System.Windows.Controls.Primitives;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.ComponentModel;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Markup;

namespace System.Windows.Controls.TypedStyles {
	/// <summary>
	/// A typification style for the <see cref="System.Windows.Controls.Slider" /> control.
	/// </summary>
	public class SliderTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.RangeBaseTriggerExtension {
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
			// Trigger counterpart of SliderStyle.AutoToolTipPlacement; trigger classes have no
			// Source form.
			get { return this.GetValue<System.Windows.Controls.Primitives.AutoToolTipPlacement>(System.Windows.Controls.Slider.AutoToolTipPlacementProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.AutoToolTipPlacementProperty, value); }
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
			get { return this.GetValue<int>(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.AutoToolTipPrecisionProperty, value); }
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
			// Delay and Interval are in milliseconds, as in SliderStyle.
			get { return this.GetValue<int>(System.Windows.Controls.Slider.DelayProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.DelayProperty, value); }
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
			get { return this.GetValue<int>(System.Windows.Controls.Slider.IntervalProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IntervalProperty, value); }
		}

		/// <summary>
		/// Gets or sets the direction of increasing value. 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the direction of increasing value. ")]
		public bool IsDirectionReversed {
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsDirectionReversedProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsDirectionReversedProperty, value); }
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
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsMoveToPointEnabledProperty, value); }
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
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsSelectionRangeEnabledProperty, value); }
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
			// As in SliderStyle, snapping depends on Ticks or TickFrequency being set.
			get { return this.GetValue<bool>(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.IsSnapToTickEnabledProperty, value); }
		}

		/// <summary>
		/// Gets or sets the orientation of a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Description("Gets or sets the orientation of a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public Orientation Orientation {
			// No Category attribute, matching SliderStyle.Orientation.
			get { return this.GetValue<Orientation>(System.Windows.Controls.Slider.OrientationProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.OrientationProperty, value); }
		}

		/// <summary>
		/// Gets or sets the largest value of a specified selection for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the largest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public double SelectionEnd {
			get { return this.GetValue<double>(System.Windows.Controls.Slider.SelectionEndProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.SelectionEndProperty, value); }
		}

		/// <summary>
		/// Gets or sets the smallest value of a specified selection for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the smallest value of a specified selection for a \"System.Windows.Controls.Slider\" " +
			". " +
			" ")]
		public double SelectionStart {
			get { return this.GetValue<double>(System.Windows.Controls.Slider.SelectionStartProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.SelectionStartProperty, value); }
		}

		/// <summary>
		/// Gets or sets the interval between tick marks. 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks. " +
			" ")]
		public double TickFrequency {
			get { return this.GetValue<double>(System.Windows.Controls.Slider.TickFrequencyProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TickFrequencyProperty, value); }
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
			get { return this.GetValue<System.Windows.Controls.Primitives.TickPlacement>(System.Windows.Controls.Slider.TickPlacementProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TickPlacementProperty, value); }
		}

		/// <summary>
		/// Gets or sets the positions of the tick marks to display for a <see cref="System.Windows.Controls.Slider"/> . 
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the positions of the tick marks to display for a \"System.Windows.Controls.Slider\" " +
			". ")]
		public System.Windows.Media.DoubleCollection Ticks {
			// The collection is stored by reference, as in SliderStyle.Ticks.
			get { return this.GetValue<System.Windows.Media.DoubleCollection>(System.Windows.Controls.Slider.TicksProperty, typeof(System.Windows.Controls.Slider)); }
			set { SetValue(System.Windows.Controls.Slider.TicksProperty, value); }
		}



		#endregion
	}
}
