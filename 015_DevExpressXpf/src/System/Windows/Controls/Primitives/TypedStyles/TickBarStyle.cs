/*
 * Defines a typed style for TickBar, the tick-mark strip of a Slider, on top of
 * FrameworkElementStyle. Each TickBar setting is a pair. The first is a typed value property that
 * calls GetValue<T> with the TickBar dependency property and owner type, and SetValue on write.
 * The second is a _Source property that routes a MarkupExtension for the same dependency property
 * through GetSource_ and SetSource. The settings cover range, selection, spacing, placement and
 * brush. The wrappers pass doubles through without checks, so range rules are left to TickBar.
 * GetTargetType names TickBar as the target.
 */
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
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	/// <summary>
	/// Based on FrameworkElementStyle like DocumentPageViewStyle, because TickBar is a
	/// FrameworkElement and not a Control.
	/// </summary>
	public class TickBarStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override System.Type GetTargetType() {
			// This is also the owner type passed to every GetValue call below.
			return typeof(System.Windows.Controls.Primitives.TickBar);
		}
		///<summary>
		///Gets or sets the <see cref="System.Windows.Media.Brush"/>  that is used to draw the tick marks.  
		///</summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  that is used to draw the tick marks.  ")]
		public System.Windows.Media.Brush Fill { get { return GetValue<System.Windows.Media.Brush>(System.Windows.Controls.Primitives.TickBar.FillProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.FillProperty, value); } }
		/// <summary>
		/// Source form of Fill, for example a dynamic resource reference to a theme brush. Fill is
		/// the only TickBar pair here without a Category attribute.
		/// </summary>
		[Description("Gets or sets the \"System.Windows.Media.Brush\"  that is used to draw the tick marks.  ")]
		public MarkupExtension Fill_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.FillProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.FillProperty, value); } }
		///<summary>
		///Gets or sets the direction of increasing value of the tick marks.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the direction of increasing value of the tick marks.  ")]
		public bool IsDirectionReversed { get { return GetValue<bool>(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty, value); } }
		/// <summary>
		/// Source form of IsDirectionReversed. With Minimum 0 and Maximum 10, a reversed bar puts
		/// the mark for 10 where the mark for 0 would otherwise sit.
		/// </summary>
		[Description("Gets or sets the direction of increasing value of the tick marks.  ")]
		[Category("Appearance")]
		public MarkupExtension IsDirectionReversed_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.IsDirectionReversedProperty, value); } }
		///<summary>
		///Gets or sets whether the <see cref="System.Windows.Controls.Primitives.TickBar"/>  displays a selection range.   
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets whether the \"System.Windows.Controls.Primitives.TickBar\"  displays a selection range.   ")]
		public bool IsSelectionRangeEnabled { get { return GetValue<bool>(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty, value); } }
		/// <summary>
		/// Source form of IsSelectionRangeEnabled. The selection span given by SelectionStart and
		/// SelectionEnd is drawn only when this resolves to true.
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets whether the \"System.Windows.Controls.Primitives.TickBar\"  displays a selection range.   ")]
		public MarkupExtension IsSelectionRangeEnabled_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.IsSelectionRangeEnabledProperty, value); } }
		///<summary>
		///Gets or sets the maximum value that is possible for a tick mark.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the maximum value that is possible for a tick mark.  ")]
		public double Maximum { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.MaximumProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.MaximumProperty, value); } }
		/// <summary>
		/// Source form of Maximum. The double value form above does not compare the value with
		/// Minimum, so Minimum 10 with Maximum 0 is passed to TickBar as given.
		/// </summary>
		[Description("Gets or sets the maximum value that is possible for a tick mark.  ")]
		[Category("Appearance")]
		public MarkupExtension Maximum_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.MaximumProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.MaximumProperty, value); } }
		///<summary>
		///Gets or sets the minimum value that is possible for a tick mark.  
		///</summary>
		[Description("Gets or sets the minimum value that is possible for a tick mark.  ")]
		[Category("Appearance")]
		public double Minimum { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.MinimumProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.MinimumProperty, value); } }
		/// <summary>
		/// Source form of Minimum, keyed by MinimumProperty. As with Maximum, the value form
		/// accepts any double and does no range check.
		/// </summary>
		[Description("Gets or sets the minimum value that is possible for a tick mark.  ")]
		[Category("Appearance")]
		public MarkupExtension Minimum_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.MinimumProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.MinimumProperty, value); } }
		///<summary>
		///Gets or sets where tick marks appear  relative to a <see cref="System.Windows.Controls.Primitives.Track"/>  of a <see cref="System.Windows.Controls.Slider"/>  control.  
		///</summary>
		[Description("Gets or sets where tick marks appear  relative to a \"System.Windows.Controls.Primitives.Track\"  of a \"System.Windows.Controls.Slider\"  control.  ")]
		[Category("Appearance")]
		public System.Windows.Controls.Primitives.TickBarPlacement Placement { get { return GetValue<System.Windows.Controls.Primitives.TickBarPlacement>(System.Windows.Controls.Primitives.TickBar.PlacementProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.PlacementProperty, value); } }
		/// <summary>
		/// Source form of Placement. The value form accepts a literal TickBarPlacement, namely
		/// Left, Top, Right or Bottom, relative to the slider track.
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets where tick marks appear  relative to a \"System.Windows.Controls.Primitives.Track\"  of a \"System.Windows.Controls.Slider\"  control.  ")]
		public MarkupExtension Placement_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.PlacementProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.PlacementProperty, value); } }
		///<summary>
		///Gets or sets a space buffer for the area that contains the tick marks that are specified for a <see cref="System.Windows.Controls.Primitives.TickBar"/> .  
		///</summary>
		[Description("Gets or sets a space buffer for the area that contains the tick marks that are specified for a \"System.Windows.Controls.Primitives.TickBar\" .  ")]
		[Category("Appearance")]
		public double ReservedSpace { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty, value); } }
		/// <summary>
		/// Source form of ReservedSpace, the double that keeps room at the ends of the tick area,
		/// for example so that the first and last marks line up with the slider thumb's centre.
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets a space buffer for the area that contains the tick marks that are specified for a \"System.Windows.Controls.Primitives.TickBar\" .  ")]
		public MarkupExtension ReservedSpace_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.ReservedSpaceProperty, value); } }
		///<summary>
		///Gets or sets the end point of a selection.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the end point of a selection.  ")]
		public double SelectionEnd { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty, value); } }
		/// <summary>
		/// Source form of SelectionEnd. Together with SelectionStart it bounds the highlighted
		/// span; for example, 2 and 6 on a 0 to 10 bar mark the stretch between values 2 and 6.
		/// </summary>
		[Description("Gets or sets the end point of a selection.  ")]
		[Category("Appearance")]
		public MarkupExtension SelectionEnd_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.SelectionEndProperty, value); } }
		///<summary>
		///Gets or sets the start point of a selection.   
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the start point of a selection.   ")]
		public double SelectionStart { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty, value); } }
		/// <summary>
		/// Source form of SelectionStart. It has an effect only together with
		/// IsSelectionRangeEnabled, and the value form does not check it against SelectionEnd.
		/// </summary>
		[Description("Gets or sets the start point of a selection.   ")]
		[Category("Appearance")]
		public MarkupExtension SelectionStart_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.SelectionStartProperty, value); } }
		///<summary>
		///Gets or sets the interval between tick marks.  
		///</summary>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks.  ")]
		public double TickFrequency { get { return GetValue<double>(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty, value); } }
		/// <summary>
		/// Source form of TickFrequency. With Minimum 0, Maximum 10, TickFrequency 2 and Ticks
		/// empty, marks fall at 0, 2, 4, 6, 8 and 10.
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the interval between tick marks.  ")]
		public MarkupExtension TickFrequency_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.TickFrequencyProperty, value); } }
		///<summary>
		///Gets or sets the positions of the tick marks.  
		///</summary>
		[Description("Gets or sets the positions of the tick marks.  ")]
		[Category("Appearance")]
		public System.Windows.Media.DoubleCollection Ticks { get { return GetValue<System.Windows.Media.DoubleCollection>(System.Windows.Controls.Primitives.TickBar.TicksProperty, typeof(System.Windows.Controls.Primitives.TickBar)); } set { SetValue(System.Windows.Controls.Primitives.TickBar.TicksProperty, value); } }
		/// <summary>
		/// Source form of Ticks. When Ticks holds values such as 0, 3 and 7, those positions are
		/// drawn instead of marks spaced by TickFrequency.
		/// </summary>
		[Category("Appearance")]
		[Description("Gets or sets the positions of the tick marks.  ")]
		public MarkupExtension Ticks_Source { get { return GetSource_(System.Windows.Controls.Primitives.TickBar.TicksProperty); } set { SetSource(System.Windows.Controls.Primitives.TickBar.TicksProperty, value); } }
	}
}
