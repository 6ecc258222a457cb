/*
 * Exposes the WPF ToolTip dependency properties and its Opened and Closed routed events as typed
 * members of a style that derives from ContentControlStyle, so content-related members come from
 * the base. Each property getter and setter goes through GetValue or SetValue with the ToolTip
 * dependency property and typeof(ToolTip). Each property also has a _Source twin that takes a
 * markup extension through GetSource_ and SetSource. Description and Category attributes repeat on
 * each pair, so designers group and label both forms alike. Events are not stored as values; their
 * add and remove accessors forward handlers to AddHandler and RemoveHandler keyed by the ToolTip
 * routed event. No trigger extension is declared here.
 */
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace System.Windows.Controls.TypedStyles {
	public class ToolTipStyle : ContentControlStyle {
		/// <summary>
		/// Overrides the ContentControlStyle target so this style applies to ToolTip.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ToolTip);
		}
		/// <summary>
		/// Takes a delegate of the WPF CustomPopupPlacementCallback type; the Category attribute
		/// places it and its _Source twin under Layout in property grids.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the delegate handler method to use to position the \"System.Windows.Controls.ToolTip\" .  ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.Controls.Primitives.CustomPopupPlacementCallback CustomPopupPlacementCallback {
			get { return GetValue<System.Windows.Controls.Primitives.CustomPopupPlacementCallback>(System.Windows.Controls.ToolTip.CustomPopupPlacementCallbackProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.CustomPopupPlacementCallbackProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the delegate handler method to use to position the \"System.Windows.Controls.ToolTip\" .  ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension CustomPopupPlacementCallback_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.CustomPopupPlacementCallbackProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.CustomPopupPlacementCallbackProperty, value); }
		}
		/// <summary>
		/// Plain bool stored under ToolTip.HasDropShadowProperty; it has no Category attribute,
		/// unlike most members here.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a value that indicates whether the control has a drop shadow.  ")]
		public bool HasDropShadow {
			get { return GetValue<bool>(System.Windows.Controls.ToolTip.HasDropShadowProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.HasDropShadowProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that indicates whether the control has a drop shadow.  ")]
		public MarkupExtension HasDropShadow_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.HasDropShadowProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.HasDropShadowProperty, value); }
		}
		/// <summary>
		/// A double in WPF device-independent units, stored under HorizontalOffsetProperty; it
		/// pairs with VerticalOffset below.
		/// </summary>
		[System.ComponentModel.Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
		[System.ComponentModel.Category("Layout")]
		public double HorizontalOffset {
			get { return GetValue<double>(System.Windows.Controls.ToolTip.HorizontalOffsetProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.HorizontalOffsetProperty, value); }
		}
		[System.ComponentModel.Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension HorizontalOffset_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.HorizontalOffsetProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.HorizontalOffsetProperty, value); }
		}
		/// <summary>
		/// Browsable(false) keeps IsOpen and its _Source twin out of property grids, but XAML and
		/// code can still set whether the tooltip is shown.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ToolTip\"  is visible.  ")]
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Browsable(false)]
		public bool IsOpen {
			get { return GetValue<bool>(System.Windows.Controls.ToolTip.IsOpenProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.IsOpenProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ToolTip\"  is visible.  ")]
		[System.ComponentModel.Category("Appearance")]
		[System.ComponentModel.Browsable(false)]
		public MarkupExtension IsOpen_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.IsOpenProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.IsOpenProperty, value); }
		}
		/// <summary>
		/// Takes a PlacementMode value from System.Windows.Controls.Primitives and writes it under
		/// ToolTip.PlacementProperty.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the orientation of the \"System.Windows.Controls.ToolTip\"  control when it opens, and specifies how the \"System.Windows.Controls.ToolTip\"  control behaves when it overlaps screen boundaries.   ")]
		[System.ComponentModel.Category("Layout")]
		public System.Windows.Controls.Primitives.PlacementMode Placement {
			get { return GetValue<System.Windows.Controls.Primitives.PlacementMode>(System.Windows.Controls.ToolTip.PlacementProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.PlacementProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the orientation of the \"System.Windows.Controls.ToolTip\"  control when it opens, and specifies how the \"System.Windows.Controls.ToolTip\"  control behaves when it overlaps screen boundaries.   ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension Placement_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.PlacementProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.PlacementProperty, value); }
		}
		/// <summary>
		/// Rect is a value type, so reading this property returns a copy and changing that copy
		/// does not update the stored value.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the rectangular area relative to which the \"System.Windows.Controls.ToolTip\"  control is positioned when it opens.  ")]
		[System.ComponentModel.Category("Layout")]
		public Rect PlacementRectangle {
			get { return GetValue<Rect>(System.Windows.Controls.ToolTip.PlacementRectangleProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.PlacementRectangleProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the rectangular area relative to which the \"System.Windows.Controls.ToolTip\"  control is positioned when it opens.  ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension PlacementRectangle_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.PlacementRectangleProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.PlacementRectangleProperty, value); }
		}
		/// <summary>
		/// Typed as UIElement, so only a UIElement can be assigned through this member; a markup
		/// extension through PlacementTarget_Source can supply the element instead.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ToolTip\"  is positioned when it opens.  ")]
		[System.ComponentModel.Category("Layout")]
		public UIElement PlacementTarget {
			get { return GetValue<UIElement>(System.Windows.Controls.ToolTip.PlacementTargetProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.PlacementTargetProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ToolTip\"  is positioned when it opens.  ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension PlacementTarget_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.PlacementTargetProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.PlacementTargetProperty, value); }
		}
		/// <summary>
		/// Bool stored under StaysOpenProperty; it is the only member here grouped under Behavior.
		/// </summary>
		[System.ComponentModel.Description("Gets or sets a value that indicates whether an open \"System.Windows.Controls.ToolTip\"  remains open until the user clicks the mouse when the mouse is not over the \"System.Windows.Controls.ToolTip\" .  ")]
		[System.ComponentModel.Category("Behavior")]
		public bool StaysOpen {
			get { return GetValue<bool>(System.Windows.Controls.ToolTip.StaysOpenProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.StaysOpenProperty, value); }
		}
		[System.ComponentModel.Description("Gets or sets a value that indicates whether an open \"System.Windows.Controls.ToolTip\"  remains open until the user clicks the mouse when the mouse is not over the \"System.Windows.Controls.ToolTip\" .  ")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension StaysOpen_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.StaysOpenProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.StaysOpenProperty, value); }
		}
		/// <summary>
		/// Vertical counterpart of HorizontalOffset, also a double stored under its own ToolTip
		/// dependency property.
		/// </summary>
		[System.ComponentModel.Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
		[System.ComponentModel.Category("Layout")]
		public double VerticalOffset {
			get { return GetValue<double>(System.Windows.Controls.ToolTip.VerticalOffsetProperty, typeof(ToolTip)); }
			set { SetValue(System.Windows.Controls.ToolTip.VerticalOffsetProperty, value); }
		}
		[System.ComponentModel.Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
		[System.ComponentModel.Category("Layout")]
		public MarkupExtension VerticalOffset_Source {
			get { return GetSource_(System.Windows.Controls.ToolTip.VerticalOffsetProperty); }
			set { SetSource(System.Windows.Controls.ToolTip.VerticalOffsetProperty, value); }
		}
		/// <summary>
		/// Custom event accessors: adding a handler registers it against ToolTip.ClosedEvent
		/// through AddHandler, and removing calls RemoveHandler with the same event key, so the
		/// style holds no delegate field of its own.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.ToolTip\"  is closed and is no longer visible. ")]
		public event RoutedEventHandler Closed {
			add {
				AddHandler(System.Windows.Controls.ToolTip.ClosedEvent, value);
			}
			remove {
				RemoveHandler(System.Windows.Controls.ToolTip.ClosedEvent, value);
			}
		}
		/// <summary>
		/// Same pattern as Closed, but keyed by ToolTip.OpenedEvent, so handlers for the two events
		/// are kept apart by their routed event key.
		/// </summary>
		[System.ComponentModel.Description("Occurs when a \"System.Windows.Controls.ToolTip\"  becomes visible.")]
		public event RoutedEventHandler Opened {
			add {
				AddHandler(System.Windows.Controls.ToolTip.OpenedEvent, value);
			}
			remove {
				RemoveHandler(System.Windows.Controls.ToolTip.OpenedEvent, value);
			}
		}
	}
}
