/*
 * Provides a typed style and trigger extension for BarItemLinkControlToolTip, built on the tooltip
 * style and trigger bases. They inherit the standard tooltip members and add three
 * placement-related ones. Both classes carry Browsable(false) and EditorBrowsable(Never), which
 * keep them out of the designer property grid and IntelliSense without stopping their use in
 * markup or code. Each style property has a _Source twin for markup-extension values, while the
 * trigger extension keeps only the plain typed members.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// Inherits the tooltip style's members and replaces only the target type, then adds the three
    /// BarItemLinkControlToolTip properties below.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemLinkControlToolTipStyle : System.Windows.Controls.TypedStyles.ToolTipStyle {
        /// <summary>
        /// Returning the subclass instead of ToolTip makes this style apply to
        /// BarItemLinkControlToolTip.
        /// </summary>
        protected override Type GetTargetType() { return typeof(BarItemLinkControlToolTip); }

        /// <summary>
        /// A bool is a value type, so GetValue&lt;bool&gt; always returns a bool here, even when
        /// nothing has been set, and never returns null.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "UseToolTipPlacementTarget")]
        public bool UseToolTipPlacementTarget { get { return this.GetValue<bool>(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty, value); } }

        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "UseToolTipPlacementTarget")]
        public MarkupExtension UseToolTipPlacementTarget_Source { get { return GetSource_(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty); } set { SetSource(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty, value); } }

        /// <summary>
        /// Horizontal and vertical placement are separate properties, each with its own enum type,
        /// so each axis is set on its own and setting one does not touch the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "HorizontalPlacement")]
        public BarItemLinkControlToolTipHorizontalPlacement HorizontalPlacement { get { return this.GetValue<BarItemLinkControlToolTipHorizontalPlacement>(BarItemLinkControlToolTip.HorizontalPlacementProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.HorizontalPlacementProperty, value); } }

        /// <summary>
        /// Keyed on the same HorizontalPlacementProperty as the member above; use this one when the
        /// placement comes from a binding or resource.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "HorizontalPlacement")]
        public MarkupExtension HorizontalPlacement_Source { get { return GetSource_(BarItemLinkControlToolTip.HorizontalPlacementProperty); } set { SetSource(BarItemLinkControlToolTip.HorizontalPlacementProperty, value); } }

        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "VerticalPlacement")]
        public BarItemLinkControlToolTipVerticalPlacement VerticalPlacement { get { return this.GetValue<BarItemLinkControlToolTipVerticalPlacement>(BarItemLinkControlToolTip.VerticalPlacementProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.VerticalPlacementProperty, value); } }

        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "VerticalPlacement")]
        public MarkupExtension VerticalPlacement_Source { get { return GetSource_(BarItemLinkControlToolTip.VerticalPlacementProperty); } set { SetSource(BarItemLinkControlToolTip.VerticalPlacementProperty, value); } }
    }

    /// <summary>
    /// Inherits CustomPopupPlacementCallback, HasDropShadow, HorizontalOffset, IsOpen, Placement,
    /// PlacementRectangle, PlacementTarget, StaysOpen and VerticalOffset from
    /// ToolTipTriggerExtension, and adds the three members below.
    /// </summary>
    [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
    public class BarItemLinkControlToolTipTriggerExtension : System.Windows.Controls.TypedStyles.ToolTipTriggerExtension {
        /// <summary>
        /// Same keys as the style's UseToolTipPlacementTarget, HorizontalPlacement and
        /// VerticalPlacement, so a trigger and a style refer to identical dependency properties.
        /// </summary>
        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "UseToolTipPlacementTarget")]
        public bool UseToolTipPlacementTarget { get { return this.GetValue<bool>(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.UseToolTipPlacementTargetProperty, value); } }

        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "HorizontalPlacement")]
        public BarItemLinkControlToolTipHorizontalPlacement HorizontalPlacement { get { return this.GetValue<BarItemLinkControlToolTipHorizontalPlacement>(BarItemLinkControlToolTip.HorizontalPlacementProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.HorizontalPlacementProperty, value); } }

        [DXTypedStyleDescription(typeof(BarItemLinkControlToolTip), "VerticalPlacement")]
        public BarItemLinkControlToolTipVerticalPlacement VerticalPlacement { get { return this.GetValue<BarItemLinkControlToolTipVerticalPlacement>(BarItemLinkControlToolTip.VerticalPlacementProperty, typeof(BarItemLinkControlToolTip)); } set { SetValue(BarItemLinkControlToolTip.VerticalPlacementProperty, value); } }
    }
}
