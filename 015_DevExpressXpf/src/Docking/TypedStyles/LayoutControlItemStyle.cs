/*
 * Exposes LayoutControlItem dependency properties as ordinary typed properties, so a style or a
 * trigger can be written against them with compile-time types. Every accessor forwards to
 * inherited helpers: a typed getter calls GetValue<T> with the property key and the
 * LayoutControlItem type, a setter calls SetValue, and each _Source companion routes a
 * MarkupExtension through GetSource_ and SetSource under the same key as its typed twin. The style
 * class adds GetTargetType and the _Source companions. The trigger extension has neither, but
 * carries four extra properties the style lacks. Both derive from the ContentItem counterparts,
 * which supply the inherited properties.
 */
namespace DevExpress.Xpf.Docking.TypedStyles {
    using DevExpress.Xpf.Layout.Core;
    /// <summary>
    /// Typed style for LayoutControlItem. It declares only four item-specific properties and
    /// inherits the rest from ContentItemStyle, and each of the four appears twice: once as a
    /// literal value and once as a markup-extension source.
    /// </summary>
    public class LayoutControlItemStyle : ContentItemStyle {
        /// <summary>
        /// Reports LayoutControlItem as the style's target. This typeof matches the owner type
        /// passed to every GetValue call below and the type named in every DXTypedStyleDescription
        /// attribute of this class.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.LayoutControlItem); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "CaptionToControlDistance")]
        public double CaptionToControlDistance {
            // Reads the value under CaptionToControlDistanceProperty as a double, passing
            // LayoutControlItem as the owner type. The setter below hands the double unchanged to
            // SetValue, so this class enforces no range on it.
            get { return GetValue<System.Double>(LayoutControlItem.CaptionToControlDistanceProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.CaptionToControlDistanceProperty, value); }
        }
        /// <summary>
        /// Companion of CaptionToControlDistance. It lets the same property be fed from a markup
        /// extension, such as a binding or a resource reference written in XAML, instead of a
        /// literal, and it shares the dependency-property key with the typed property above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "CaptionToControlDistance")]
        public System.Windows.Markup.MarkupExtension CaptionToControlDistance_Source {
            get { return GetSource_(LayoutControlItem.CaptionToControlDistanceProperty); }
            set { SetSource(LayoutControlItem.CaptionToControlDistanceProperty, value); }
        }
        ///<summary>
        ///<para>Horizontal alignment of the embedded control.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlHorizontalAlignment")]
        public System.Windows.HorizontalAlignment ControlHorizontalAlignment {
            get { return GetValue<System.Windows.HorizontalAlignment>(LayoutControlItem.ControlHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ControlHorizontalAlignmentProperty, value); }
        }
        /// <summary>
        /// Same pairing for ControlHorizontalAlignment: the enum value and this markup-extension
        /// source both key on ControlHorizontalAlignmentProperty. The Category attribute groups
        /// both under Control in a property grid.
        /// </summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlHorizontalAlignment")]
        public System.Windows.Markup.MarkupExtension ControlHorizontalAlignment_Source {
            get { return GetSource_(LayoutControlItem.ControlHorizontalAlignmentProperty); }
            set { SetSource(LayoutControlItem.ControlHorizontalAlignmentProperty, value); }
        }
        ///<summary>
        ///<para>Vertical alignment of the embedded control.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlVerticalAlignment")]
        public System.Windows.VerticalAlignment ControlVerticalAlignment {
            get { return GetValue<System.Windows.VerticalAlignment>(LayoutControlItem.ControlVerticalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ControlVerticalAlignmentProperty, value); }
        }
        /// <summary>
        /// Markup-extension source for ControlVerticalAlignment, keyed on the same property as the
        /// typed accessor above.
        /// </summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlVerticalAlignment")]
        public System.Windows.Markup.MarkupExtension ControlVerticalAlignment_Source {
            get { return GetSource_(LayoutControlItem.ControlVerticalAlignmentProperty); }
            set { SetSource(LayoutControlItem.ControlVerticalAlignmentProperty, value); }
        }
        ///<summary>
        ///<para>Indicates whether the control should be displayed to user.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ShowControl")]
        public bool ShowControl {
            // Read through GetValue<System.Boolean>. The C# bool return type and System.Boolean
            // are the same type, so no conversion happens here.
            get { return GetValue<System.Boolean>(LayoutControlItem.ShowControlProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ShowControlProperty, value); }
        }
        /// <summary>
        /// Markup-extension source for ShowControl, grouped under Control like its typed twin.
        /// </summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ShowControl")]
        public System.Windows.Markup.MarkupExtension ShowControl_Source {
            get { return GetSource_(LayoutControlItem.ShowControlProperty); }
            set { SetSource(LayoutControlItem.ShowControlProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-extension counterpart of the style. It offers the same four properties, but without
    /// _Source companions or a GetTargetType override. It also adds ActualCaptionMargin,
    /// ContentPresenter, Control and HasControl, which the style class does not expose.
    /// </summary>
    public class LayoutControlItemTriggerExtension : ContentItemTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "CaptionToControlDistance")]
        public double CaptionToControlDistance {
            // Makes the same GetValue and SetValue calls as the style's accessor, so a trigger and
            // a style setter address one dependency-property key.
            get { return GetValue<System.Double>(LayoutControlItem.CaptionToControlDistanceProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.CaptionToControlDistanceProperty, value); }
        }
        ///<summary>
        ///<para>Horizontal alignment of the embedded control.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlHorizontalAlignment")]
        public System.Windows.HorizontalAlignment ControlHorizontalAlignment {
            get { return GetValue<System.Windows.HorizontalAlignment>(LayoutControlItem.ControlHorizontalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ControlHorizontalAlignmentProperty, value); }
        }
        ///<summary>
        ///<para>Vertical alignment of the embedded control.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ControlVerticalAlignment")]
        public System.Windows.VerticalAlignment ControlVerticalAlignment {
            get { return GetValue<System.Windows.VerticalAlignment>(LayoutControlItem.ControlVerticalAlignmentProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ControlVerticalAlignmentProperty, value); }
        }
        ///<summary>
        ///<para>Indicates whether the control should be displayed to user.
        ///</para>
        ///</summary>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ShowControl")]
        public bool ShowControl {
            get { return GetValue<System.Boolean>(LayoutControlItem.ShowControlProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ShowControlProperty, value); }
        }
        ///<summary>
        ///<para>Gets the actual caption margin of a layout control item.
        ///</para>
        ///</summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ActualCaptionMargin")]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Thickness ActualCaptionMargin {
            // Hidden from property grids by Browsable(false) and from IntelliSense by
            // EditorBrowsable(Never). It still has a setter that forwards to SetValue on
            // ActualCaptionMarginProperty.
            get { return GetValue<System.Windows.Thickness>(LayoutControlItem.ActualCaptionMarginProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ActualCaptionMarginProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "ContentPresenter")]
        public System.Windows.UIElement ContentPresenter {
            // Typed as UIElement and read through GetValue<UIElement>. Like
            // CaptionToControlDistance and HasControl, it carries no Category attribute.
            get { return GetValue<System.Windows.UIElement>(LayoutControlItem.ContentPresenterProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ContentPresenterProperty, value); }
        }
        ///<summary>
        ///<para>Gets the content presenter’s underlying control.
        ///</para>
        ///</summary>
        ///<value>An object that represents the control displayed by the content presenter.</value>
        [System.ComponentModel.Category("Control")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "Control")]
        public System.Windows.UIElement Control {
            // Control and ContentPresenter both carry UIElement values, but they use separate
            // keys: ControlProperty and ContentPresenterProperty.
            get { return GetValue<System.Windows.UIElement>(LayoutControlItem.ControlProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.ControlProperty, value); }
        }
        ///<summary>
        ///<para>Returns a value indicating whether a Layout Control Item has an embedded control.
        ///</para>
        ///</summary>
        ///<value>true if a layout control item has an embedded control; otherwise, false.</value>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Docking.LayoutControlItem), "HasControl")]
        public bool HasControl {
            // HasControl is read and written under its own bool key, HasControlProperty. Nothing
            // in this class derives it from Control.
            get { return GetValue<System.Boolean>(LayoutControlItem.HasControlProperty, typeof(DevExpress.Xpf.Docking.LayoutControlItem)); }
            set { SetValue(LayoutControlItem.HasControlProperty, value); }
        }
    }
}
