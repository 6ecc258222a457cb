using DevExpress.Xpf.Markup;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.TypedStyles;
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Trigger for TickBar, mirroring every style property as a literal value without _Source
	/// twins.
	/// </summary>
	public class TickBarTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  that is used to draw the tick marks.  
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  that is used to draw the tick marks.  ")]
		public System.Windows.Media.Brush Fill { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.TickBar.FillProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.FillProperty, value); } }
		///<summary>
		///Gets or sets the direction of increasing value of the tick marks.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the direction of increasing value of the tick marks.  ")]
		public bool IsDirectionReversed { get { return GetValue<bool>(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty, value); } }
		///<summary>
		///Gets or sets whether the <see cref="System.Windows.Controls.Primitives.TickBar"/>  displays a selection range.   
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets whether the \"System.Windows.Controls.Primitives.TickBar\"  displays a selection range.   ")]
		public bool IsSelectionRangeEnabled { get { return GetValue<bool>(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty, value); } }
		///<summary>
		///Gets or sets the maximum value that is possible for a tick mark.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the maximum value that is possible for a tick mark.  ")]
		public double Maximum { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.MaximumProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.MaximumProperty, value); } }
		///<summary>
		///Gets or sets the minimum value that is possible for a tick mark.  
		///</summary>
		[Description("Gets or sets the minimum value that is possible for a tick mark.  ")]
		[Category("Appearance")]
		public double Minimum { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.MinimumProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.MinimumProperty, value); } }
		///<summary>
		///Gets or sets where tick marks appear  relative to a <see cref="System.Windows.Controls.Primitives.Track"/>  of a <see cref="System.Windows.Controls.Slider"/>  control.  
		///</summary>
		[Description("Gets or sets where tick marks appear  relative to a \"System.Windows.Controls.Primitives.Track\"  of a \"System.Windows.Controls.Slider\"  control.  ")]
		[Category("Appearance")]
		public System.Windows.Controls.Primitives.TickBarPlacement Placement { get { return GetValue<System.Windows.Controls.Primitives.TickBarPlacement>(System.Windows.Controls.Primitives.TickBar.PlacementProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.PlacementProperty, value); } }
		///<summary>
		///Gets or sets a space buffer for the area that contains the tick marks that are specified for a <see cref="System.Windows.Controls.Primitives.TickBar"/> .  
		///</summary>
		[Description("Gets or sets a space buffer for the area that contains the tick marks that are specified for a \"System.Windows.Controls.Primitives.TickBar\" .  ")]
		[Category("Appearance")]
		public double ReservedSpace { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty, value); } }
		///<summary>
		///Gets or sets the end point of a selection.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the end point of a selection.  ")]
		public double SelectionEnd { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty, value); } }
		///<summary>
		///Gets or sets the start point of a selection.   
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the start point of a selection.   ")]
		public double SelectionStart { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty, value); } }
		///<summary>
		///Gets or sets the interval between tick marks.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks.  ")]
		public double TickFrequency { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty, value); } }
		///<summary>
		///Gets or sets the positions of the tick marks.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the positions of the tick marks.  ")]
		public System.Windows.Media.DoubleCollection Ticks { get { return GetValue<System.Windows.Media.DoubleCollection>(System.Windows.Controls.Primitives.TickBar.TicksProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.TicksProperty, value); } }
	}
}
