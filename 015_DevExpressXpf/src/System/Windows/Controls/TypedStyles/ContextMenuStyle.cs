namespace System.Windows.Controls.TypedStyles {
	using System;
	using System.Windows.Controls;
	using System.Windows.Controls.Primitives;
	using System.Windows.Controls.Primitives.TypedStyles;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	
	/// <summary>
	/// Typed style for ContextMenu, built on MenuBaseStyle; besides properties, it exposes the
	/// Opened and Closed routed events as handlers attached to the style.
	/// </summary>
	public class ContextMenuStyle : MenuBaseStyle {
		/// <summary>
		/// Setters in this style target ContextMenu, so any property from the base classes is also
		/// applied to ContextMenu instances.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ContextMenu); }
        /// <summary>  Gets or sets a callback that indicates where a  \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets a callback that indicates where a \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  ")]
		public CustomPopupPlacementCallback CustomPopupPlacementCallback {
			// Stores a delegate; setting it through a style makes every menu that uses the style
			// share this one callback.
			get { return GetValue<System.Windows.Controls.Primitives.CustomPopupPlacementCallback>(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty, value); }
		}
        /// <summary>  Gets or sets a callback that indicates where a  \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets a callback that indicates where a \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  ")]
		public MarkupExtension CustomPopupPlacementCallback_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  ")]
		public bool HasDropShadow {
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.HasDropShadowProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.HasDropShadowProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  ")]
		public MarkupExtension HasDropShadow_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.HasDropShadowProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.HasDropShadowProperty, value); }
		}
        /// <summary> Get or sets the horizontal distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
		public double HorizontalOffset {
			// HorizontalOffset is a double in device-independent units and is measured from the
			// point chosen by Placement.
			get { return GetValue<double>(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty, value); }
		}
        /// <summary> Get or sets the horizontal distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
		public MarkupExtension HorizontalOffset_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  is visible.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  is visible.  ")]
		public bool IsOpen {
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.IsOpenProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.IsOpenProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  is visible.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  is visible.  ")]
        [System.ComponentModel.Category("Appearance")]
		public MarkupExtension IsOpen_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.IsOpenProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.IsOpenProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.Controls.ContextMenu.Placement\"  property of a  \"System.Windows.Controls.ContextMenu\" .  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets the \"System.Windows.Controls.ContextMenu.Placement\"  property of a \"System.Windows.Controls.ContextMenu\" .  ")]
		public System.Windows.Controls.Primitives.PlacementMode Placement {
			// Placement decides how PlacementRectangle, PlacementTarget and the two offsets are
			// interpreted, so changing it alters what they mean.
			get { return GetValue<System.Windows.Controls.Primitives.PlacementMode>(System.Windows.Controls.ContextMenu.PlacementProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.Controls.ContextMenu.Placement\"  property of a  \"System.Windows.Controls.ContextMenu\" .  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets the \"System.Windows.Controls.ContextMenu.Placement\"  property of a \"System.Windows.Controls.ContextMenu\" .  ")]
		public MarkupExtension Placement_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.PlacementProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.PlacementProperty, value); }
		}
        /// <summary> Gets or sets the area relative to which the context menu is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the area relative to which the context menu is positioned when it opens.  ")]
		public Rect PlacementRectangle {
			// Rect is a struct, so the value can't be null; when nothing is set, the getter
			// returns the value resolved from ContextMenu.
			get { return GetValue<Rect>(System.Windows.Controls.ContextMenu.PlacementRectangleProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementRectangleProperty, value); }
		}
        /// <summary> Gets or sets the area relative to which the context menu is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the area relative to which the context menu is positioned when it opens.  ")]
		public MarkupExtension PlacementRectangle_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.PlacementRectangleProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.PlacementRectangleProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.UIElement\"  relative to which the  \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  ")]
		public UIElement PlacementTarget {
			// PlacementTarget placed in a style is shared by every menu that uses the style; a
			// binding set through PlacementTarget_Source can give a different target for each
			// menu.
			get { return GetValue<System.Windows.UIElement>(System.Windows.Controls.ContextMenu.PlacementTargetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementTargetProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.UIElement\"  relative to which the  \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  ")]
		public MarkupExtension PlacementTarget_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.PlacementTargetProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.PlacementTargetProperty, value); }
		}
        /// <summary>  Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  should close automatically.  </summary>
        [System.ComponentModel.Category("Behavior")]
        [System.ComponentModel.Description(" Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  should close automatically.  ")]
		public bool StaysOpen {
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.StaysOpenProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.StaysOpenProperty, value); }
		}
        /// <summary>  Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  should close automatically.  </summary>
        [System.ComponentModel.Category("Behavior")]
        [System.ComponentModel.Description(" Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  should close automatically.  ")]
		public MarkupExtension StaysOpen_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.StaysOpenProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.StaysOpenProperty, value); }
		}
        /// <summary> Get or sets the vertical distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
		public double VerticalOffset {
			get { return GetValue<double>(System.Windows.Controls.ContextMenu.VerticalOffsetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.VerticalOffsetProperty, value); }
		}
        /// <summary> Get or sets the vertical distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
		public MarkupExtension VerticalOffset_Source {
			get { return GetSource_(System.Windows.Controls.ContextMenu.VerticalOffsetProperty); }
			set { SetSource(System.Windows.Controls.ContextMenu.VerticalOffsetProperty, value); }
		}
        /// <summary>  Occurs when a particular instance of a  \"System.Windows.Controls.ContextMenu\"  closes. </summary>
        [System.ComponentModel.Description("Occurs when a particular instance of a \"System.Windows.Controls.ContextMenu\"  closes. ")]
		public event RoutedEventHandler Closed {
			// Registers the handler for ContextMenu.ClosedEvent on the style, so the handler runs
			// for every menu the style is applied to.
			add { this.AddHandler(System.Windows.Controls.ContextMenu.ClosedEvent, value); ; }
			// Removal has to pass the same delegate that was added, otherwise the handler stays
			// registered.
			remove { this.RemoveHandler(System.Windows.Controls.ContextMenu.ClosedEvent, value); ; }
		}
        /// <summary> Occurs when a particular instance of a context menu opens. </summary>
        [System.ComponentModel.Description("Occurs when a particular instance of a context menu opens. ")]
		public event RoutedEventHandler Opened {
			// Registered in the same way as Closed, but for ContextMenu.OpenedEvent.
			add { this.AddHandler(System.Windows.Controls.ContextMenu.OpenedEvent, value); ; }
			remove { this.RemoveHandler(System.Windows.Controls.ContextMenu.OpenedEvent, value); ; }
		}
		public ContextMenuStyle() { }
	}
	/// <summary>
	/// Trigger for ContextMenu; it lists the same properties as the style but without _Source
	/// members or events.
	/// </summary>
	public class ContextMenuTriggerExtension : MenuBaseTriggerExtension {
        /// <summary>  Gets or sets a callback that indicates where a  \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets a callback that indicates where a \"System.Windows.Controls.ContextMenu\"  should be placed on the screen.  ")]
		public CustomPopupPlacementCallback CustomPopupPlacementCallback {
			// A trigger on a delegate value matches only that exact delegate instance.
			get { return GetValue<System.Windows.Controls.Primitives.CustomPopupPlacementCallback>(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.CustomPopupPlacementCallbackProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  </summary>
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the context menu appears with a dropped shadow.  ")]
		public bool HasDropShadow {
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.HasDropShadowProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.HasDropShadowProperty, value); }
		}
        /// <summary> Get or sets the horizontal distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
		public double HorizontalOffset {
			get { return GetValue<double>(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.HorizontalOffsetProperty, value); }
		}
        /// <summary> Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  is visible.  </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.Category("Appearance")]
        [System.ComponentModel.Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  is visible.  ")]
		public bool IsOpen {
			// IsOpen is the usual condition for changing how an open menu looks.
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.IsOpenProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.IsOpenProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.Controls.ContextMenu.Placement\"  property of a  \"System.Windows.Controls.ContextMenu\" .  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description(" Gets or sets the \"System.Windows.Controls.ContextMenu.Placement\"  property of a \"System.Windows.Controls.ContextMenu\" .  ")]
		public System.Windows.Controls.Primitives.PlacementMode Placement {
			get { return GetValue<System.Windows.Controls.Primitives.PlacementMode>(System.Windows.Controls.ContextMenu.PlacementProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementProperty, value); }
		}
        /// <summary> Gets or sets the area relative to which the context menu is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the area relative to which the context menu is positioned when it opens.  ")]
		public Rect PlacementRectangle {
			// A Rect condition matches only when all four components are exactly equal.
			get { return GetValue<Rect>(System.Windows.Controls.ContextMenu.PlacementRectangleProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementRectangleProperty, value); }
		}
        /// <summary>  Gets or sets the  \"System.Windows.UIElement\"  relative to which the  \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ContextMenu\"  is positioned when it opens.  ")]
		public UIElement PlacementTarget {
			get { return GetValue<System.Windows.UIElement>(System.Windows.Controls.ContextMenu.PlacementTargetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.PlacementTargetProperty, value); }
		}
        /// <summary>  Gets or sets a value that indicates whether the  \"System.Windows.Controls.ContextMenu\"  should close automatically.  </summary>
        [System.ComponentModel.Category("Behavior")]
        [System.ComponentModel.Description(" Gets or sets a value that indicates whether the \"System.Windows.Controls.ContextMenu\"  should close automatically.  ")]
		public bool StaysOpen {
			get { return GetValue<bool>(System.Windows.Controls.ContextMenu.StaysOpenProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.StaysOpenProperty, value); }
		}
        /// <summary> Get or sets the vertical distance between the target origin and the popup alignment point. </summary>
        [System.ComponentModel.Category("Layout")]
        [System.ComponentModel.Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
		public double VerticalOffset {
			get { return GetValue<double>(System.Windows.Controls.ContextMenu.VerticalOffsetProperty, typeof(System.Windows.Controls.ContextMenu)); }
			set { SetValue(System.Windows.Controls.ContextMenu.VerticalOffsetProperty, value); }
		}
		public ContextMenuTriggerExtension() : base() { }
	}
}
