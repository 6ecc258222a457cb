/*
 * Typed wrappers that build WPF styles and trigger conditions for several DevExpress controls and
 * a few standard headered controls, using strongly typed properties instead of raw property/value
 * pairs. Each Style class names its target control by overriding GetTargetType, and each of its
 * properties forwards to a dependency property owned by that control: the getter reads through the
 * inherited GetValue<T> with the property and its owner type, and the setter writes through
 * base.SetValue. Each value property on a Style class has a _Source twin of type MarkupExtension,
 * such as a Binding, that reaches the same dependency property through GetSource_ and SetSource
 * instead. Each TriggerExtension class repeats the matching value properties without the _Source
 * twins and without GetTargetType. The inheritance chains follow the controls' own hierarchy, so a
 * derived wrapper keeps every forwarded property of its base and changes only the target type.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    /// <summary>
    /// Style wrapper for DoubleClicker built on the ContentControl wrapper. It inherits whatever
    /// ContentControlStyle exposes and adds three DoubleClicker properties, each with a value form
    /// and a markup-extension form.
    /// </summary>
    public class DoubleClickerStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        /// <summary>
        /// Reports DoubleClicker as the type the style applies to. A subclass would replace this by
        /// overriding it again, because the most-derived override is the one that runs.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.DoubleClicker);
        }
        /// <summary>
        /// Command and Command_Source carry the same DXTypedStyleDescription pair (owner
        /// DoubleClicker, name "Command"). That pair ties both members to one dependency property,
        /// so a rename has to change both attributes together.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "Command")]
        public System.Windows.Input.ICommand Command {
            get {
                // Passes DoubleClicker as the owner type together with CommandProperty, which
                // DoubleClicker declares. Every getter in this document pairs a property with the
                // class that declares it in the same way.
                return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Core.DoubleClicker.CommandProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                // The call goes through base, so it reaches the inherited SetValue even if a
                // subclass declares its own member with that name.
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.CommandProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "Command")]
        public System.Windows.Markup.MarkupExtension Command_Source {
            get {
                // Reads back through GetSource_, not GetValue<T>, so this getter returns the
                // MarkupExtension form rather than an ICommand.
                return this.GetSource_(DevExpress.Xpf.Core.DoubleClicker.CommandProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.DoubleClicker.CommandProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "CommandParameter")]
        public object CommandParameter {
            get {
                return this.GetValue<object>(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                // Writes CommandParameterProperty only; nothing here connects it to Command, so
                // the two can be set in either order.
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "CommandParameter")]
        public System.Windows.Markup.MarkupExtension CommandParameter_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "IsDoubleClickArea")]
        public bool IsDoubleClickArea {
            get {
                return this.GetValue<bool>(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                // Boxes the bool into SetValue under IsDoubleClickAreaProperty.
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "IsDoubleClickArea")]
        public System.Windows.Markup.MarkupExtension IsDoubleClickArea_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty, value);
            }
        }
    }
    /// <summary>
    /// Trigger-side counterpart of DoubleClickerStyle with the same three DoubleClicker properties
    /// and the same forwarding. It has no _Source members and no GetTargetType override, and it
    /// derives from ContentControlTriggerExtension, not from DoubleClickerStyle.
    /// </summary>
    public class DoubleClickerTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "Command")]
        public System.Windows.Input.ICommand Command {
            get {
                // Same read path as DoubleClickerStyle.Command, so both wrappers address the one
                // DoubleClicker.CommandProperty.
                return this.GetValue<System.Windows.Input.ICommand>(DevExpress.Xpf.Core.DoubleClicker.CommandProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                // Setter mirrors the Style wrapper's: it writes CommandProperty through the
                // inherited SetValue.
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.CommandProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "CommandParameter")]
        public object CommandParameter {
            get {
                // Object-typed read of CommandParameterProperty, matching the Style wrapper's
                // getter.
                return this.GetValue<object>(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.CommandParameterProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DoubleClicker), "IsDoubleClickArea")]
        public bool IsDoubleClickArea {
            get {
                // Bool read of IsDoubleClickAreaProperty with DoubleClicker as owner; the result
                // is never null.
                return this.GetValue<bool>(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty, typeof(DevExpress.Xpf.Core.DoubleClicker));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.DoubleClicker.IsDoubleClickAreaProperty, value);
            }
        }
    }
    /// <summary>
    /// Adds no forwarded properties. It only points GetTargetType at MouseEventsEndPoint on top of
    /// the Decorator wrapper, so all its members come from DecoratorStyle.
    /// </summary>
    public class MouseEventsEndPointStyle : System.Windows.Controls.TypedStyles.DecoratorStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.MouseEventsEndPoint);
        }
    }
    /// <summary>
    /// Empty subclass: it gives MouseEventsEndPoint a trigger wrapper type under its own name while
    /// every member comes from DecoratorTriggerExtension.
    /// </summary>
    public class MouseEventsEndPointTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
    }
}
namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Declared in System.Windows.Controls.TypedStyles because it targets a standard WPF control.
    /// GroupBoxStyle derives from it, and GroupFrameStyle derives from GroupBoxStyle, so its four
    /// header properties and their _Source twins reach both.
    /// </summary>
    public class HeaderedContentControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        /// <summary>
        /// Returns HeaderedContentControl. GroupBoxStyle and GroupFrameStyle each override this
        /// again, so this value is used only for an instance of this exact class.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(System.Windows.Controls.HeaderedContentControl);
        }
        /// <summary>
        /// Uses the standard Category and Description attributes instead of
        /// DXTypedStyleDescription, so a property grid lists these members under Content with the
        /// given text.
        /// </summary>
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the data used for the header of each control.  ")]
        public object Header {
            get {
                // Reads with HeaderedContentControl as owner even when the instance is a
                // GroupBoxStyle or GroupFrameStyle, because HeaderProperty is declared on
                // HeaderedContentControl and not on the derived target.
                return this.GetValue<object>(System.Windows.Controls.HeaderedContentControl.HeaderProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                // Header is object-typed, so any value, including a UI element or plain text, is
                // handed to SetValue as is.
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the data used for the header of each control.  ")]
        public System.Windows.Markup.MarkupExtension Header_Source {
            get {
                return this.GetSource_(System.Windows.Controls.HeaderedContentControl.HeaderProperty);
            }
            set {
                base.SetSource(System.Windows.Controls.HeaderedContentControl.HeaderProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedContentControl.Header\"  property if it is displayed as a string.")]
        public string HeaderStringFormat {
            get {
                // Typed read through GetValue<string>, so the format comes back as a string, or
                // null if none is present.
                return this.GetValue<string>(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedContentControl.Header\"  property if it is displayed as a string.")]
        public System.Windows.Markup.MarkupExtension HeaderStringFormat_Source {
            get {
                return this.GetSource_(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty);
            }
            set {
                base.SetSource(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the template used to display the content of the control's header.  ")]
        public System.Windows.DataTemplate HeaderTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                // Writes HeaderTemplateProperty only; this wrapper does not touch
                // HeaderTemplateSelector when a template is set.
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the template used to display the content of the control's header.  ")]
        public System.Windows.Markup.MarkupExtension HeaderTemplate_Source {
            get {
                return this.GetSource_(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty);
            }
            set {
                base.SetSource(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a data template selector that provides custom logic for choosing the template used to display the header.  ")]
        public System.Windows.Controls.DataTemplateSelector HeaderTemplateSelector {
            get {
                return this.GetValue<System.Windows.Controls.DataTemplateSelector>(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                // Writes the selector through the inherited SetValue under
                // HeaderTemplateSelectorProperty.
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a data template selector that provides custom logic for choosing the template used to display the header.  ")]
        public System.Windows.Markup.MarkupExtension HeaderTemplateSelector_Source {
            get {
                return this.GetSource_(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty);
            }
            set {
                base.SetSource(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty, value);
            }
        }
    }
    /// <summary>
    /// Only retargets HeaderedContentControlStyle to GroupBox; all header members and their _Source
    /// twins are inherited unchanged.
    /// </summary>
    public class GroupBoxStyle : System.Windows.Controls.TypedStyles.HeaderedContentControlStyle {
        /// <summary>
        /// GroupFrameStyle overrides this again, so GroupBox is reported only for an instance of
        /// GroupBoxStyle itself.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(System.Windows.Controls.GroupBox);
        }
    }
}
namespace DevExpress.Xpf.Core.TypedStyles {
    /// <summary>
    /// Browsable(false) hides the class from property grids, EditorBrowsable(Never) hides it from
    /// IntelliSense in referencing projects, and Obsolete makes any use raise a build warning that
    /// points to GroupBox.
    /// </summary>
    [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the standard GroupBox control instead")]
    public class GroupFrameStyle : System.Windows.Controls.TypedStyles.GroupBoxStyle {
        /// <summary>
        /// Overrides the target again, this time to GroupFrame. For example, a GroupFrameStyle with
        /// Header set reports GroupFrame as its target, while the inherited Header getter still
        /// passes HeaderedContentControl as the owner type.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.GroupFrame);
        }
    }
}
namespace System.Windows.Controls.TypedStyles {
    /// <summary>
    /// Trigger counterpart of HeaderedContentControlStyle. It has the four header value properties
    /// without _Source twins, plus HasHeader, which the Style wrapper does not expose.
    /// </summary>
    public class HeaderedContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the data used for the header of each control.  ")]
        public object Header {
            get {
                // Same object-typed read of HeaderProperty as the Style wrapper, with
                // HeaderedContentControl as owner.
                return this.GetValue<object>(System.Windows.Controls.HeaderedContentControl.HeaderProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a composite string that specifies how to format the \"System.Windows.Controls.HeaderedContentControl.Header\"  property if it is displayed as a string.")]
        public string HeaderStringFormat {
            get {
                // String read of HeaderStringFormatProperty, matching the Style wrapper's getter.
                return this.GetValue<string>(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderStringFormatProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets the template used to display the content of the control's header.  ")]
        public System.Windows.DataTemplate HeaderTemplate {
            get {
                // DataTemplate read of HeaderTemplateProperty with HeaderedContentControl as
                // owner.
                return this.GetValue<System.Windows.DataTemplate>(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderTemplateProperty, value);
            }
        }
        [System.ComponentModel.Category("Content"), System.ComponentModel.Description("Gets or sets a data template selector that provides custom logic for choosing the template used to display the header.  ")]
        public System.Windows.Controls.DataTemplateSelector HeaderTemplateSelector {
            get {
                // Reads HeaderTemplateSelectorProperty; the generic argument matches the
                // property's declared type.
                return this.GetValue<System.Windows.Controls.DataTemplateSelector>(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HeaderTemplateSelectorProperty, value);
            }
        }
        /// <summary>
        /// Marked Browsable(false) and given no Category, so it stays out of property grids even
        /// though it is public.
        /// </summary>
        [System.ComponentModel.Browsable(false), System.ComponentModel.Description("Gets a value that indicates whether the header is null.  ")]
        public bool HasHeader {
            get {
                // Reads HasHeaderProperty through GetValue<bool>, the same bool path
                // IsDoubleClickArea uses, with HeaderedContentControl as owner.
                return this.GetValue<bool>(System.Windows.Controls.HeaderedContentControl.HasHeaderProperty, typeof(System.Windows.Controls.HeaderedContentControl));
            }
            set {
                // Forwards the bool to SetValue under HasHeaderProperty; this is the only
                // HasHeader member in the document.
                base.SetValue(System.Windows.Controls.HeaderedContentControl.HasHeaderProperty, value);
            }
        }
    }
    /// <summary>
    /// Empty: it inherits all five members of HeaderedContentControlTriggerExtension, HasHeader
    /// included.
    /// </summary>
    public class GroupBoxTriggerExtension : System.Windows.Controls.TypedStyles.HeaderedContentControlTriggerExtension {
    }
}
namespace DevExpress.Xpf.Core.TypedStyles {
    /// <summary>
    /// Carries the same hide and Obsolete attributes as GroupFrameStyle, so both wrappers for
    /// GroupFrame are hidden and raise a warning on use.
    /// </summary>
    [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("Use the standard GroupBox control instead")]
    public class GroupFrameTriggerExtension : System.Windows.Controls.TypedStyles.GroupBoxTriggerExtension {
    }
    /// <summary>
    /// Base of the SuperTip item-control wrappers. SuperTipItemControlSeparatorStyle and
    /// SuperTipItemControlStyle derive from it, and SuperTipHeaderItemControlStyle derives from the
    /// latter, so its eight properties and their _Source twins reach all three. It derives from
    /// ControlStyle, not ContentControlStyle.
    /// </summary>
    public class SuperTipItemControlBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            // Targets SuperTipItemControlBase. Each of the three derived style wrappers overrides
            // this, so this type is reported only for an instance of this exact class.
            return typeof(DevExpress.Xpf.Core.SuperTipItemControlBase);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualContentTemplate")]
        public System.Windows.DataTemplate ActualContentTemplate {
            get {
                // Owner type SuperTipItemControlBase matches the class that declares
                // ActualContentTemplateProperty, so the same read serves every derived wrapper.
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                // Writes ActualContentTemplateProperty only; UserContentTemplate and
                // ContentTemplate are left as they are.
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualContentTemplate")]
        public System.Windows.Markup.MarkupExtension ActualContentTemplate_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualLayoutStyle")]
        public System.Windows.Style ActualLayoutStyle {
            get {
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualLayoutStyle")]
        public System.Windows.Markup.MarkupExtension ActualLayoutStyle_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentStyle")]
        public System.Windows.Style ContentStyle {
            get {
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentStyle")]
        public System.Windows.Markup.MarkupExtension ContentStyle_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentTemplate")]
        public System.Windows.DataTemplate ContentTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentTemplate")]
        public System.Windows.Markup.MarkupExtension ContentTemplate_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "Item")]
        public DevExpress.Xpf.Core.SuperTipItemBase Item {
            get {
                return this.GetValue<DevExpress.Xpf.Core.SuperTipItemBase>(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "Item")]
        public System.Windows.Markup.MarkupExtension Item_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "LayoutStyle")]
        public System.Windows.Style LayoutStyle {
            get {
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "LayoutStyle")]
        public System.Windows.Markup.MarkupExtension LayoutStyle_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserContentTemplate")]
        public System.Windows.DataTemplate UserContentTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserContentTemplate")]
        public System.Windows.Markup.MarkupExtension UserContentTemplate_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserLayoutStyle")]
        public System.Windows.Style UserLayoutStyle {
            get {
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserLayoutStyle")]
        public System.Windows.Markup.MarkupExtension UserLayoutStyle_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty, value);
            }
        }
    }
    /// <summary>
    /// Repeats the same eight properties in the same order as SuperTipItemControlBaseStyle, without
    /// _Source twins. Neither wrapper derives from the other, so a property added to one has to be
    /// added to the other by hand.
    /// </summary>
    public class SuperTipItemControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualContentTemplate")]
        public System.Windows.DataTemplate ActualContentTemplate {
            get {
                // Same read of ActualContentTemplateProperty as the Style wrapper, with
                // SuperTipItemControlBase as owner.
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ActualLayoutStyle")]
        public System.Windows.Style ActualLayoutStyle {
            get {
                // Style-typed read of ActualLayoutStyleProperty.
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ActualLayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentStyle")]
        public System.Windows.Style ContentStyle {
            get {
                // Style-typed read of ContentStyleProperty.
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "ContentTemplate")]
        public System.Windows.DataTemplate ContentTemplate {
            get {
                // DataTemplate read of SuperTipItemControlBase.ContentTemplateProperty, not
                // SuperTipItem's property of that name.
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "Item")]
        public DevExpress.Xpf.Core.SuperTipItemBase Item {
            get {
                // Reads ItemProperty as a SuperTipItemBase.
                return this.GetValue<DevExpress.Xpf.Core.SuperTipItemBase>(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.ItemProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "LayoutStyle")]
        public System.Windows.Style LayoutStyle {
            get {
                // Plain LayoutStyle read on the item control.
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.LayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserContentTemplate")]
        public System.Windows.DataTemplate UserContentTemplate {
            get {
                // DataTemplate read of UserContentTemplateProperty.
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.UserContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItemControlBase), "UserLayoutStyle")]
        public System.Windows.Style UserLayoutStyle {
            get {
                // Style-typed read of UserLayoutStyleProperty, the last member of this trigger
                // wrapper.
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItemControlBase));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItemControlBase.UserLayoutStyleProperty, value);
            }
        }
    }
    /// <summary>
    /// Retargets the base item-control wrapper to SuperTipItemControlSeparator and adds no members.
    /// </summary>
    public class SuperTipItemControlSeparatorStyle : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipItemControlSeparator);
        }
    }
    /// <summary>
    /// Empty: it inherits the eight item-control members from
    /// SuperTipItemControlBaseTriggerExtension.
    /// </summary>
    public class SuperTipItemControlSeparatorTriggerExtension : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlBaseTriggerExtension {
    }
    /// <summary>
    /// Retargets to SuperTipItemControl. SuperTipHeaderItemControlStyle derives from it and
    /// overrides the target again.
    /// </summary>
    public class SuperTipItemControlStyle : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipItemControl);
        }
    }
    /// <summary>
    /// Empty trigger wrapper; SuperTipHeaderItemControlTriggerExtension derives from it.
    /// </summary>
    public class SuperTipItemControlTriggerExtension : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlBaseTriggerExtension {
    }
    /// <summary>
    /// Derives from SuperTipItemControlStyle rather than directly from the base wrapper. Its
    /// GetTargetType replaces SuperTipItemControl with SuperTipHeaderItemControl, while all eight
    /// properties are inherited.
    /// </summary>
    public class SuperTipHeaderItemControlStyle : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipHeaderItemControl);
        }
    }
    /// <summary>
    /// Empty: it inherits the same eight members through SuperTipItemControlTriggerExtension.
    /// </summary>
    public class SuperTipHeaderItemControlTriggerExtension : DevExpress.Xpf.Core.TypedStyles.SuperTipItemControlTriggerExtension {
    }
    /// <summary>
    /// Style wrapper for SuperTipControl built on ItemsControlStyle. It adds a single SuperTip
    /// property and its _Source twin.
    /// </summary>
    public class SuperTipControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipControl);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipControl), "SuperTip")]
        public DevExpress.Xpf.Core.SuperTip SuperTip {
            get {
                return this.GetValue<DevExpress.Xpf.Core.SuperTip>(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty, typeof(DevExpress.Xpf.Core.SuperTipControl));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipControl), "SuperTip")]
        public System.Windows.Markup.MarkupExtension SuperTip_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty, value);
            }
        }
    }
    /// <summary>
    /// Trigger counterpart of SuperTipControlStyle with the SuperTip property only.
    /// </summary>
    public class SuperTipControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipControl), "SuperTip")]
        public DevExpress.Xpf.Core.SuperTip SuperTip {
            get {
                // Same SuperTip read as the Style wrapper, with SuperTipControl as owner.
                return this.GetValue<DevExpress.Xpf.Core.SuperTip>(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty, typeof(DevExpress.Xpf.Core.SuperTipControl));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipControl.SuperTipProperty, value);
            }
        }
    }
    /// <summary>
    /// Built on FrameworkContentElementStyle rather than a control wrapper, so its target SuperTip
    /// is handled as a content element; it adds no properties of its own.
    /// </summary>
    public class SuperTipStyle : System.Windows.TypedStyles.FrameworkContentElementStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTip);
        }
    }
    /// <summary>
    /// Empty trigger wrapper over FrameworkContentElementTriggerExtension.
    /// </summary>
    public class SuperTipTriggerExtension : System.Windows.TypedStyles.FrameworkContentElementTriggerExtension {
    }
    /// <summary>
    /// Content-element base for the SuperTip item wrappers: SuperTipItemSeparatorStyle and
    /// SuperTipItemStyle derive from it, and each overrides the target again.
    /// </summary>
    public class SuperTipItemBaseStyle : System.Windows.TypedStyles.FrameworkContentElementStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipItemBase);
        }
    }
    /// <summary>
    /// Empty base for the two item trigger wrappers below.
    /// </summary>
    public class SuperTipItemBaseTriggerExtension : System.Windows.TypedStyles.FrameworkContentElementTriggerExtension {
    }
    /// <summary>
    /// Retargets to SuperTipItemSeparator and adds no members.
    /// </summary>
    public class SuperTipItemSeparatorStyle : DevExpress.Xpf.Core.TypedStyles.SuperTipItemBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipItemSeparator);
        }
    }
    /// <summary>
    /// Empty trigger wrapper for the separator item.
    /// </summary>
    public class SuperTipItemSeparatorTriggerExtension : DevExpress.Xpf.Core.TypedStyles.SuperTipItemBaseTriggerExtension {
    }
    /// <summary>
    /// Retargets to SuperTipItem and adds four forwarded properties, each with a _Source twin.
    /// </summary>
    public class SuperTipItemStyle : DevExpress.Xpf.Core.TypedStyles.SuperTipItemBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(DevExpress.Xpf.Core.SuperTipItem);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Content")]
        public object Content {
            get {
                return this.GetValue<object>(DevExpress.Xpf.Core.SuperTipItem.ContentProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.ContentProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Content")]
        public System.Windows.Markup.MarkupExtension Content_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItem.ContentProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItem.ContentProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "ContentTemplate")]
        public System.Windows.DataTemplate ContentTemplate {
            get {
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "ContentTemplate")]
        public System.Windows.Markup.MarkupExtension ContentTemplate_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Glyph")]
        public System.Windows.Media.ImageSource Glyph {
            get {
                return this.GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Glyph")]
        public System.Windows.Markup.MarkupExtension Glyph_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "LayoutStyle")]
        public System.Windows.Style LayoutStyle {
            get {
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "LayoutStyle")]
        public System.Windows.Markup.MarkupExtension LayoutStyle_Source {
            get {
                return this.GetSource_(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty);
            }
            set {
                base.SetSource(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty, value);
            }
        }
    }
    /// <summary>
    /// Trigger counterpart of SuperTipItemStyle with the same four properties and no _Source twins.
    /// </summary>
    public class SuperTipItemTriggerExtension : DevExpress.Xpf.Core.TypedStyles.SuperTipItemBaseTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Content")]
        public object Content {
            get {
                // Object-typed read of SuperTipItem.ContentProperty.
                return this.GetValue<object>(DevExpress.Xpf.Core.SuperTipItem.ContentProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.ContentProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "ContentTemplate")]
        public System.Windows.DataTemplate ContentTemplate {
            get {
                // DataTemplate read of SuperTipItem.ContentTemplateProperty.
                return this.GetValue<System.Windows.DataTemplate>(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.ContentTemplateProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "Glyph")]
        public System.Windows.Media.ImageSource Glyph {
            get {
                // ImageSource read of GlyphProperty with SuperTipItem as owner.
                return this.GetValue<System.Windows.Media.ImageSource>(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.GlyphProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.SuperTipItem), "LayoutStyle")]
        public System.Windows.Style LayoutStyle {
            get {
                // Style read of SuperTipItem.LayoutStyleProperty, the last forwarded member in
                // this document.
                return this.GetValue<System.Windows.Style>(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty, typeof(DevExpress.Xpf.Core.SuperTipItem));
            }
            set {
                base.SetValue(DevExpress.Xpf.Core.SuperTipItem.LayoutStyleProperty, value);
            }
        }
    }
}
