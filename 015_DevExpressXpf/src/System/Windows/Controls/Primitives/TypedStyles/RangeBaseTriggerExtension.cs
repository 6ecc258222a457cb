using System.Linq;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.ComponentModel;
using System.Windows.Controls.Primitives.TypedStyles;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// A typification style for the <see cref="System.Windows.Controls.Primitives.RangeBase" /> control.
	/// </summary>
	public class RangeBaseTriggerExtension : ControlTriggerExtension {
		#region Dependency Properties

		/// <summary>
		/// Gets or sets a value to be added to or subtracted from the <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/>
		/// of a <see cref="System.Windows.Controls.Primitives.RangeBase"/> control. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets a value to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of a \"System.Windows.Controls.Primitives.RangeBase\" " +
			" control. " +
			" ")]
		public double LargeChange {
			// RangeBase properties are read with RangeBase as the owner type, unlike the Slider
			// properties in the derived trigger.
			get { return this.GetValue<double>(System.Windows.Controls.Primitives.RangeBase.LargeChangeProperty, typeof(System.Windows.Controls.Primitives.RangeBase)); }
			set { SetValue(System.Windows.Controls.Primitives.RangeBase.LargeChangeProperty, value); }
		}

		/// <summary>
		/// Gets or sets the highest possible <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/> 
		/// of the range element. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets the highest possible \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of the range element. " +
			" ")]
		public double Maximum {
			// Maximum and Minimum are stored independently; no ordering check happens in this
			// class.
			get { return this.GetValue<double>(System.Windows.Controls.Primitives.RangeBase.MaximumProperty, typeof(System.Windows.Controls.Primitives.RangeBase)); }
			set { SetValue(System.Windows.Controls.Primitives.RangeBase.MaximumProperty, value); }
		}

		/// <summary>
		/// Gets or sets the <see cref="System.Windows.Controls.Primitives.RangeBase.Minimum"/> possible <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/> 
		/// of the range element. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets the \"System.Windows.Controls.Primitives.RangeBase.Minimum\" " +
			" possible \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of the range element. " +
			" ")]
		public double Minimum {
			get { return this.GetValue<double>(System.Windows.Controls.Primitives.RangeBase.MinimumProperty, typeof(System.Windows.Controls.Primitives.RangeBase)); }
			set { SetValue(System.Windows.Controls.Primitives.RangeBase.MinimumProperty, value); }
		}

		/// <summary>
		/// Gets or sets a <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/> to be added to or subtracted 
		/// from the <see cref="System.Windows.Controls.Primitives.RangeBase.Value"/> of a 
		/// <see cref="System.Windows.Controls.Primitives.RangeBase"/> control. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets a \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" to be added to or subtracted from the \"System.Windows.Controls.Primitives.RangeBase.Value\" " +
			" of a \"System.Windows.Controls.Primitives.RangeBase\" " +
			" control. " +
			" ")]
		public double SmallChange {
			get { return this.GetValue<double>(System.Windows.Controls.Primitives.RangeBase.SmallChangeProperty, typeof(System.Windows.Controls.Primitives.RangeBase)); }
			set { SetValue(System.Windows.Controls.Primitives.RangeBase.SmallChangeProperty, value); }
		}

		/// <summary>
		/// Gets or sets the current magnitude of the range control. 
		/// </summary>
		[Category("Behavior")]
		[Description("Gets or sets the current magnitude of the range control. " +
			" ")]
		public double Value {
			// Value is stored as given; this class does not clamp it between Minimum and Maximum.
			get { return this.GetValue<double>(System.Windows.Controls.Primitives.RangeBase.ValueProperty, typeof(System.Windows.Controls.Primitives.RangeBase)); }
			set { SetValue(System.Windows.Controls.Primitives.RangeBase.ValueProperty, value); }
		}
		#endregion
	}
}
