using System;
using System.Runtime.CompilerServices;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.ComponentModel;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Controls.Primitives;
using System.Windows.Media.Animation;

namespace System.Windows.Controls.TypedStyles {
#if false // A shorter copy of ToolTipStyle: ToolTipStyle.cs holds the fuller class, which is the one built.
    /// <summary>
    /// Hidden from the designer and IntelliSense, so it is used as a base for derived tooltip
    /// styles rather than written directly in markup.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class ToolTipStyle : ContentControlStyle {
        /// <summary>
        /// Every typed style names the control it targets here; derived styles override this so
        /// their setters apply to the subclass instead of ToolTip.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ToolTip); }
    }
#endif

    /// <summary>
    /// Trigger-side mirror of the style: it exposes the same tooltip properties as plain typed
    /// values, with no _Source variants, so a trigger condition compares against a fixed value.
    /// </summary>
    public class ToolTipTriggerExtension : ContentControlTriggerExtension {
        [Description("Gets or sets the delegate handler method to use to position the \"System.Windows.Controls.ToolTip\" .  ")]
        [Category("Layout")]
        public CustomPopupPlacementCallback CustomPopupPlacementCallback { get { return this.GetValue<CustomPopupPlacementCallback>(ToolTip.CustomPopupPlacementCallbackProperty, typeof(ToolTip)); } set { SetValue(ToolTip.CustomPopupPlacementCallbackProperty, value); } }

        /// <summary>
        /// Reads and writes go through ToolTip.HasDropShadowProperty with ToolTip as the owner
        /// type, so the value lookup resolves against the tooltip's own registration.
        /// </summary>
        [Description("Gets or sets a value that indicates whether the control has a drop shadow.  ")]
        public bool HasDropShadow { get { return this.GetValue<bool>(ToolTip.HasDropShadowProperty, typeof(ToolTip)); } set { SetValue(ToolTip.HasDropShadowProperty, value); } }

        [Description("Get or sets the horizontal distance between the target origin and the popup alignment point. ")]
        [Category("Layout")]
        public double HorizontalOffset { get { return this.GetValue<double>(ToolTip.HorizontalOffsetProperty, typeof(ToolTip)); } set { SetValue(ToolTip.HorizontalOffsetProperty, value); } }

        /// <summary>
        /// Hidden from the property grid because it describes runtime open state; setting it in a
        /// trigger still writes ToolTip.IsOpenProperty like any other member.
        /// </summary>
        [Description("Gets or sets a value that indicates whether a \"System.Windows.Controls.ToolTip\"  is visible.  ")]
        [Category("Appearance")]
        [Browsable(false)]
        public bool IsOpen { get { return this.GetValue<bool>(ToolTip.IsOpenProperty, typeof(ToolTip)); } set { SetValue(ToolTip.IsOpenProperty, value); } }

        [Description("Gets or sets the orientation of the \"System.Windows.Controls.ToolTip\"  control when it opens, and specifies how the \"System.Windows.Controls.ToolTip\"  control behaves when it overlaps screen boundaries.   ")]
        [Category("Layout")]
        public PlacementMode Placement { get { return this.GetValue<PlacementMode>(ToolTip.PlacementProperty, typeof(ToolTip)); } set { SetValue(ToolTip.PlacementProperty, value); } }

        /// <summary>
        /// Rect is a value type, so an unset read yields whatever GetValue returns for the ToolTip
        /// default rather than null.
        /// </summary>
        [Description("Gets or sets the rectangular area relative to which the \"System.Windows.Controls.ToolTip\"  control is positioned when it opens.  ")]
        [Category("Layout")]
        public Rect PlacementRectangle { get { return this.GetValue<Rect>(ToolTip.PlacementRectangleProperty, typeof(ToolTip)); } set { SetValue(ToolTip.PlacementRectangleProperty, value); } }

        /// <summary>
        /// A reference type, so reading it when no setter exists can give null; callers must not
        /// assume a target is present.
        /// </summary>
        [Description("Gets or sets the \"System.Windows.UIElement\"  relative to which the \"System.Windows.Controls.ToolTip\"  is positioned when it opens.  ")]
        [Category("Layout")]
        public UIElement PlacementTarget { get { return this.GetValue<UIElement>(ToolTip.PlacementTargetProperty, typeof(ToolTip)); } set { SetValue(ToolTip.PlacementTargetProperty, value); } }

        [Description("Gets or sets a value that indicates whether an open \"System.Windows.Controls.ToolTip\"  remains open until the user clicks the mouse when the mouse is not over the \"System.Windows.Controls.ToolTip\" .  ")]
        [Category("Behavior")]
        public bool StaysOpen { get { return this.GetValue<bool>(ToolTip.StaysOpenProperty, typeof(ToolTip)); } set { SetValue(ToolTip.StaysOpenProperty, value); } }

        [Description("Get or sets the vertical distance between the target origin and the popup alignment point. ")]
        [Category("Layout")]
        public double VerticalOffset { get { return this.GetValue<double>(ToolTip.VerticalOffsetProperty, typeof(ToolTip)); } set { SetValue(ToolTip.VerticalOffsetProperty, value); } }
    }
}
