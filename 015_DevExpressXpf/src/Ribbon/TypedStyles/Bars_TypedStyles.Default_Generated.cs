/*
 * Strongly typed members let style and trigger definitions for ribbon application-menu and
 * backstage controls be written property by property instead of through raw dependency-property
 * setters. Each control gets a pair of classes. The Style class reports its target type through
 * GetTargetType and exposes each settable property together with a MarkupExtension-typed _Source
 * twin. The TriggerExtension class exposes the same properties without _Source twins and, for some
 * controls, adds Actual-prefixed properties. Every accessor forwards to the inherited GetValue,
 * SetValue, GetSource_ and SetSource helpers, keyed by a static ...Property member of the control
 * type, and the backstage style classes inherit from one another in the same order as the controls
 * they target.
 */
using DevExpress.Xpf.Ribbon;
using System.ComponentModel;
using System.Windows;
using System.Windows.Media;
using System.Windows.Markup;
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Adds four ApplicationMenuBarControl properties, each with a _Source twin, to whatever
    /// PopupMenuBarControlStyle already exposes; it declares no fields, so all state goes through
    /// the base helpers.
    /// </summary>
    public class ApplicationMenuBarControlStyle : DevExpress.Xpf.Bars.TypedStyles.PopupMenuBarControlStyle {
        /// <summary>
        /// Narrows the target from the base popup-menu control to ApplicationMenuBarControl; the
        /// inherited properties remain usable because ApplicationMenuBarControlStyle derives from
        /// PopupMenuBarControlStyle.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(ApplicationMenuBarControl);
        }
        /// <summary>
        /// Value accessor: the getter passes both the dependency-property key and its owner type to
        /// GetValue, and the setter hands the ControlTemplate to SetValue unchanged; the _Source
        /// twin below uses the same key, so both members address one property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2007Style")]
        
        public System.Windows.Controls.ControlTemplate BorderTemplateForOffice2007Style
        {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty, value); }
        }
        /// <summary>
        /// Source twin: takes a MarkupExtension instead of a concrete ControlTemplate, so the
        /// template can be given as a markup expression such as a binding or resource reference; it
        /// shares BorderTemplateForOffice2007StyleProperty with the value accessor above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2007Style")]
        public MarkupExtension BorderTemplateForOffice2007Style_Source
        {
            get { return GetSource_(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty); }
            set { SetSource(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty, value); }
        }
        /// <summary>
        /// Same value-plus-source pattern as the 2007 pair, but keyed by
        /// BorderTemplateForOffice2010StyleProperty, so the two border templates are stored
        /// independently.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2010Style")]
        
        public System.Windows.Controls.ControlTemplate BorderTemplateForOffice2010Style
        {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2010Style")]
        public MarkupExtension BorderTemplateForOffice2010Style_Source
        {
            get { return GetSource_(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty); }
            set { SetSource(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty, value); }
        }
        /// <summary>
        /// The property type is DevExpress.Xpf.Ribbon.RibbonStyle, not a WPF Style; the fully
        /// qualified name keeps the type apart from the property that shares its name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RibbonStyle")]
        
        public DevExpress.Xpf.Ribbon.RibbonStyle RibbonStyle
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.RibbonStyle>(ApplicationMenuBarControl.RibbonStyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.RibbonStyleProperty, value); }
        }
        /// <summary>
        /// Uses RibbonStyleProperty, the same key as the value accessor above, so a value and a
        /// source given through the two members both target one dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RibbonStyle")]
        public MarkupExtension RibbonStyle_Source
        {
            get { return GetSource_(ApplicationMenuBarControl.RibbonStyleProperty); }
            set { SetSource(ApplicationMenuBarControl.RibbonStyleProperty, value); }
        }
        /// <summary>
        /// RightPaneWidth is a Double value type, so GetValue&lt;System.Double&gt; returns a number
        /// and never null; no range check is made here, so zero, negative or NaN widths reach
        /// SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RightPaneWidth")]
        
        public System.Double RightPaneWidth
        {
            get { return GetValue<System.Double>(ApplicationMenuBarControl.RightPaneWidthProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.RightPaneWidthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RightPaneWidth")]
        public MarkupExtension RightPaneWidth_Source
        {
            get { return GetSource_(ApplicationMenuBarControl.RightPaneWidthProperty); }
            set { SetSource(ApplicationMenuBarControl.RightPaneWidthProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Trigger-side counterpart for ApplicationMenuBarControl: it has no GetTargetType override and
    /// no _Source members, so values here are given directly, and it adds ActualBorderTemplate and
    /// ActualRightPaneWidth, which ApplicationMenuBarControlStyle does not declare.
    /// </summary>
    public class ApplicationMenuBarControlTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.PopupMenuBarControlTriggerExtension {
        /// <summary>
        /// Same key and owner type as the style class's accessor, so a trigger and a style that
        /// name BorderTemplateForOffice2007Style refer to one dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2007Style")]
        
        public System.Windows.Controls.ControlTemplate BorderTemplateForOffice2007Style
        {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.BorderTemplateForOffice2007StyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "BorderTemplateForOffice2010Style")]
        
        public System.Windows.Controls.ControlTemplate BorderTemplateForOffice2010Style
        {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.BorderTemplateForOffice2010StyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RibbonStyle")]
        
        public DevExpress.Xpf.Ribbon.RibbonStyle RibbonStyle
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.RibbonStyle>(ApplicationMenuBarControl.RibbonStyleProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.RibbonStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "RightPaneWidth")]
        
        public System.Double RightPaneWidth
        {
            get { return GetValue<System.Double>(ApplicationMenuBarControl.RightPaneWidthProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.RightPaneWidthProperty, value); }
        }
        /// <summary>
        /// ActualBorderTemplate has its own key, ActualBorderTemplateProperty, separate from the
        /// two BorderTemplateFor... keys; setting it here does not change either of those
        /// properties.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "ActualBorderTemplate")]
        
        public System.Windows.Controls.ControlTemplate ActualBorderTemplate
        {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(ApplicationMenuBarControl.ActualBorderTemplateProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.ActualBorderTemplateProperty, value); }
        }
        /// <summary>
        /// ActualRightPaneWidth is keyed by ActualRightPaneWidthProperty rather than
        /// RightPaneWidthProperty, so conditions on it and on RightPaneWidth are distinct; as a
        /// Double it cannot be null.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ApplicationMenuBarControl), "ActualRightPaneWidth")]
        
        public System.Double ActualRightPaneWidth
        {
            get { return GetValue<System.Double>(ApplicationMenuBarControl.ActualRightPaneWidthProperty,typeof(ApplicationMenuBarControl)); }
            set { SetValue(ApplicationMenuBarControl.ActualRightPaneWidthProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Declares no properties of its own: everything settable comes from PopupBorderControlStyle,
    /// and the override only retargets the style to ApplicationMenuPopupBorderControl.
    /// </summary>
    public class ApplicationMenuPopupBorderControlStyle : DevExpress.Xpf.Core.TypedStyles.PopupBorderControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(ApplicationMenuPopupBorderControl);
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Empty subclass whose whole surface is inherited from PopupBorderControlTriggerExtension; it
    /// gives ApplicationMenuPopupBorderControl its own trigger type to pair with the style above.
    /// </summary>
    public class ApplicationMenuPopupBorderControlTriggerExtension : DevExpress.Xpf.Core.TypedStyles.PopupBorderControlTriggerExtension {
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Derives from the typed ContentControlStyle, so ContentControl properties are available while
    /// GetTargetType narrows the target to ApplicationMenuContentControl.
    /// </summary>
    public class ApplicationMenuContentControlStyle : System.Windows.Controls.TypedStyles.ContentControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(ApplicationMenuContentControl);
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Empty subclass of ContentControlTriggerExtension, pairing with
    /// ApplicationMenuContentControlStyle without adding members.
    /// </summary>
    public class ApplicationMenuContentControlTriggerExtension : System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Root of the backstage style chain: BackstageItemStyle derives from it and
    /// BackstageButtonItemStyle from that, so the seven properties declared here, each with a
    /// _Source twin, are reachable from both, always keyed to BackstageItemBase whatever the final
    /// target is.
    /// </summary>
    public class BackstageItemBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        /// <summary>
        /// Each level of the chain overrides this again, with BackstageItemStyle returning
        /// BackstageItem and BackstageButtonItemStyle returning BackstageButtonItem, so the most
        /// derived style class decides the target.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(BackstageItemBase);
        }
        /// <summary>
        /// Unlike the other members of this class, Backstage and its twin are hidden both from
        /// property grids (Browsable false) and from IntelliSense (EditorBrowsable Never); they
        /// remain public and can still be set from code or markup. The value is a
        /// BackstageViewControl instance, not a template or style.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "Backstage")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        
        public DevExpress.Xpf.Ribbon.BackstageViewControl Backstage
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.BackstageViewControl>(BackstageItemBase.BackstageProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.BackstageProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "Backstage")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension Backstage_Source
        {
            get { return GetSource_(BackstageItemBase.BackstageProperty); }
            set { SetSource(BackstageItemBase.BackstageProperty, value); }
        }
        /// <summary>
        /// BorderStyle, ContentStyle, HoverTextStyle and NormalTextStyle are WPF Style objects
        /// hidden from property grids by Browsable(false); the attribute order differs from pair to
        /// pair, which has no effect because C# gives attribute order no meaning.
        /// </summary>
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "BorderStyle")]
        
        public System.Windows.Style BorderStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.BorderStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.BorderStyleProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "BorderStyle")]
        public MarkupExtension BorderStyle_Source
        {
            get { return GetSource_(BackstageItemBase.BorderStyleProperty); }
            set { SetSource(BackstageItemBase.BorderStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ContentStyle")]
        [Browsable(false)]
        
        public System.Windows.Style ContentStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.ContentStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.ContentStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ContentStyle")]
        [Browsable(false)]
        public MarkupExtension ContentStyle_Source
        {
            get { return GetSource_(BackstageItemBase.ContentStyleProperty); }
            set { SetSource(BackstageItemBase.ContentStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "HoverTextStyle")]
        [Browsable(false)]
        
        public System.Windows.Style HoverTextStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.HoverTextStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.HoverTextStyleProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "HoverTextStyle")]
        public MarkupExtension HoverTextStyle_Source
        {
            get { return GetSource_(BackstageItemBase.HoverTextStyleProperty); }
            set { SetSource(BackstageItemBase.HoverTextStyleProperty, value); }
        }
        /// <summary>
        /// MergeOrder is an Int32 and, unlike its Style-typed neighbours, stays visible in property
        /// grids; zero and negative values pass straight to SetValue because no range check is made
        /// here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeOrder")]
        
        public System.Int32 MergeOrder
        {
            get { return GetValue<System.Int32>(BackstageItemBase.MergeOrderProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.MergeOrderProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeOrder")]
        public MarkupExtension MergeOrder_Source
        {
            get { return GetSource_(BackstageItemBase.MergeOrderProperty); }
            set { SetSource(BackstageItemBase.MergeOrderProperty, value); }
        }
        /// <summary>
        /// MergeType uses BarItemMergeType from the Bars namespace; the value is forwarded to
        /// SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeType")]
        
        public DevExpress.Xpf.Bars.BarItemMergeType MergeType
        {
            get { return GetValue<DevExpress.Xpf.Bars.BarItemMergeType>(BackstageItemBase.MergeTypeProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.MergeTypeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeType")]
        public MarkupExtension MergeType_Source
        {
            get { return GetSource_(BackstageItemBase.MergeTypeProperty); }
            set { SetSource(BackstageItemBase.MergeTypeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "NormalTextStyle")]
        [Browsable(false)]
        
        public System.Windows.Style NormalTextStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.NormalTextStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.NormalTextStyleProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "NormalTextStyle")]
        public MarkupExtension NormalTextStyle_Source
        {
            get { return GetSource_(BackstageItemBase.NormalTextStyleProperty); }
            set { SetSource(BackstageItemBase.NormalTextStyleProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Trigger counterpart for BackstageItemBase and base of BackstageItemTriggerExtension: it
    /// mirrors the seven base properties without _Source twins and adds ActualIsEnabled,
    /// ActualIsFocused and ActualTextStyle, all keyed to BackstageItemBase.
    /// </summary>
    public class BackstageItemBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "Backstage")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        
        public DevExpress.Xpf.Ribbon.BackstageViewControl Backstage
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.BackstageViewControl>(BackstageItemBase.BackstageProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.BackstageProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "BorderStyle")]
        
        public System.Windows.Style BorderStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.BorderStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.BorderStyleProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ContentStyle")]
        
        public System.Windows.Style ContentStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.ContentStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.ContentStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "HoverTextStyle")]
        [Browsable(false)]
        
        public System.Windows.Style HoverTextStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.HoverTextStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.HoverTextStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeOrder")]
        
        public System.Int32 MergeOrder
        {
            get { return GetValue<System.Int32>(BackstageItemBase.MergeOrderProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.MergeOrderProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "MergeType")]
        
        public DevExpress.Xpf.Bars.BarItemMergeType MergeType
        {
            get { return GetValue<DevExpress.Xpf.Bars.BarItemMergeType>(BackstageItemBase.MergeTypeProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.MergeTypeProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "NormalTextStyle")]
        [Browsable(false)]
        
        public System.Windows.Style NormalTextStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.NormalTextStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.NormalTextStyleProperty, value); }
        }
        /// <summary>
        /// Keyed by BackstageItemBase.ActualIsEnabledProperty, not by the inherited WPF IsEnabled
        /// property, so a trigger written against this member tests a different property from one
        /// on IsEnabled.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ActualIsEnabled")]
        
        public System.Boolean ActualIsEnabled
        {
            get { return GetValue<System.Boolean>(BackstageItemBase.ActualIsEnabledProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.ActualIsEnabledProperty, value); }
        }
        /// <summary>
        /// Likewise a separate ActualIsFocusedProperty key rather than the standard IsFocused
        /// property; as a Boolean it has no null state.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ActualIsFocused")]
        
        public System.Boolean ActualIsFocused
        {
            get { return GetValue<System.Boolean>(BackstageItemBase.ActualIsFocusedProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.ActualIsFocusedProperty, value); }
        }
        /// <summary>
        /// ActualTextStyle is a Style hidden from property grids, like NormalTextStyle and
        /// HoverTextStyle, but it has its own key, so setting it does not change either of those.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItemBase), "ActualTextStyle")]
        [Browsable(false)]
        
        public System.Windows.Style ActualTextStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageItemBase.ActualTextStyleProperty,typeof(BackstageItemBase)); }
            set { SetValue(BackstageItemBase.ActualTextStyleProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Second level of the chain: inherits the seven BackstageItemBase properties and adds Content,
    /// ContentTemplate, KeyTip and RibbonStyle, whose getters pass typeof(BackstageItem); the
    /// inherited getters still pass typeof(BackstageItemBase), so the owner argument follows the
    /// type that declares each key, not the style's target.
    /// </summary>
    public class BackstageItemStyle : BackstageItemBaseStyle {
        /// <summary>
        /// Overrides BackstageItemBaseStyle's target; BackstageButtonItemStyle overrides it again,
        /// so this value applies only when BackstageItemStyle itself is the style in use.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(BackstageItem);
        }
        /// <summary>
        /// Content is typed System.Object, so any value, null included, is accepted by this setter;
        /// Category("Common") groups it in property grids with Command, CommandParameter and Glyph.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "Content")]
        [Category("Common")]
        
        public System.Object Content
        {
            get { return GetValue<System.Object>(BackstageItem.ContentProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.ContentProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "Content")]
        [Category("Common")]
        public MarkupExtension Content_Source
        {
            get { return GetSource_(BackstageItem.ContentProperty); }
            set { SetSource(BackstageItem.ContentProperty, value); }
        }
        /// <summary>
        /// ContentTemplate takes a DataTemplate, not a ControlTemplate like the application-menu
        /// border templates, and it has its own _Source twin for markup-supplied templates.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "ContentTemplate")]
        
        public System.Windows.DataTemplate ContentTemplate
        {
            get { return GetValue<System.Windows.DataTemplate>(BackstageItem.ContentTemplateProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.ContentTemplateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "ContentTemplate")]
        public MarkupExtension ContentTemplate_Source
        {
            get { return GetSource_(BackstageItem.ContentTemplateProperty); }
            set { SetSource(BackstageItem.ContentTemplateProperty, value); }
        }
        /// <summary>
        /// KeyTip is a String; null and empty strings reach SetValue unchanged because the accessor
        /// does no validation.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "KeyTip")]
        
        public System.String KeyTip
        {
            get { return GetValue<System.String>(BackstageItem.KeyTipProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.KeyTipProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "KeyTip")]
        public MarkupExtension KeyTip_Source
        {
            get { return GetSource_(BackstageItem.KeyTipProperty); }
            set { SetSource(BackstageItem.KeyTipProperty, value); }
        }
        /// <summary>
        /// Keyed by BackstageItem.RibbonStyleProperty, a different member from
        /// ApplicationMenuBarControl.RibbonStyleProperty even though the name and value type match.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "RibbonStyle")]
        
        public DevExpress.Xpf.Ribbon.RibbonStyle RibbonStyle
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.RibbonStyle>(BackstageItem.RibbonStyleProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.RibbonStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "RibbonStyle")]
        public MarkupExtension RibbonStyle_Source
        {
            get { return GetSource_(BackstageItem.RibbonStyleProperty); }
            set { SetSource(BackstageItem.RibbonStyleProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Trigger side for BackstageItem: the same four added properties as BackstageItemStyle,
    /// without _Source twins, on top of everything in BackstageItemBaseTriggerExtension.
    /// </summary>
    public class BackstageItemTriggerExtension : BackstageItemBaseTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "Content")]
        [Category("Common")]
        
        public System.Object Content
        {
            get { return GetValue<System.Object>(BackstageItem.ContentProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.ContentProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "ContentTemplate")]
        
        public System.Windows.DataTemplate ContentTemplate
        {
            get { return GetValue<System.Windows.DataTemplate>(BackstageItem.ContentTemplateProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.ContentTemplateProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "KeyTip")]
        
        public System.String KeyTip
        {
            get { return GetValue<System.String>(BackstageItem.KeyTipProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.KeyTipProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageItem), "RibbonStyle")]
        
        public DevExpress.Xpf.Ribbon.RibbonStyle RibbonStyle
        {
            get { return GetValue<DevExpress.Xpf.Ribbon.RibbonStyle>(BackstageItem.RibbonStyleProperty,typeof(BackstageItem)); }
            set { SetValue(BackstageItem.RibbonStyleProperty, value); }
        }
    }
}
namespace DevExpress.Xpf.Ribbon.TypedStyles {
    /// <summary>
    /// Third level of the chain: adds Command, CommandParameter and CommandTarget, Glyph with its
    /// two style properties, and KeyGesture, each with a _Source twin, on top of every property
    /// inherited from BackstageItemStyle and BackstageItemBaseStyle.
    /// </summary>
    public class BackstageButtonItemStyle : BackstageItemStyle {
        /// <summary>
        /// Overrides the target a third time; this override is the one that decides the target
        /// whenever a BackstageButtonItemStyle is used.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(BackstageButtonItem);
        }
        /// <summary>
        /// Command is an ICommand; the style only stores it through SetValue, and nothing here
        /// invokes it or checks CanExecute.
        /// </summary>
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "Command")]
        
        public System.Windows.Input.ICommand Command
        {
            get { return GetValue<System.Windows.Input.ICommand>(BackstageButtonItem.CommandProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.CommandProperty, value); }
        }
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "Command")]
        public MarkupExtension Command_Source
        {
            get { return GetSource_(BackstageButtonItem.CommandProperty); }
            set { SetSource(BackstageButtonItem.CommandProperty, value); }
        }
        /// <summary>
        /// CommandParameter is a System.Object stored under its own key, so it can be changed
        /// without touching Command.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "CommandParameter")]
        [Category("Common")]
        
        public System.Object CommandParameter
        {
            get { return GetValue<System.Object>(BackstageButtonItem.CommandParameterProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.CommandParameterProperty, value); }
        }
        [Category("Common")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "CommandParameter")]
        public MarkupExtension CommandParameter_Source
        {
            get { return GetSource_(BackstageButtonItem.CommandParameterProperty); }
            set { SetSource(BackstageButtonItem.CommandParameterProperty, value); }
        }
        /// <summary>
        /// CommandTarget is an IInputElement and has no Category attribute, so unlike Command and
        /// CommandParameter it is not grouped under "Common".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "CommandTarget")]
        
        public System.Windows.IInputElement CommandTarget
        {
            get { return GetValue<System.Windows.IInputElement>(BackstageButtonItem.CommandTargetProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.CommandTargetProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "CommandTarget")]
        public MarkupExtension CommandTarget_Source
        {
            get { return GetSource_(BackstageButtonItem.CommandTargetProperty); }
            set { SetSource(BackstageButtonItem.CommandTargetProperty, value); }
        }
        /// <summary>
        /// Glyph is an ImageSource and stays visible under "Common", while the two Glyph...Style
        /// properties below are hidden from property grids.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "Glyph")]
        [Category("Common")]
        
        public System.Windows.Media.ImageSource Glyph
        {
            get { return GetValue<System.Windows.Media.ImageSource>(BackstageButtonItem.GlyphProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.GlyphProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "Glyph")]
        [Category("Common")]
        public MarkupExtension Glyph_Source
        {
            get { return GetSource_(BackstageButtonItem.GlyphProperty); }
            set { SetSource(BackstageButtonItem.GlyphProperty, value); }
        }
        /// <summary>
        /// GlyphContainerStyle and GlyphStyle are separate Style values with separate keys, so
        /// setting one does not change the other.
        /// </summary>
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "GlyphContainerStyle")]
        
        public System.Windows.Style GlyphContainerStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageButtonItem.GlyphContainerStyleProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.GlyphContainerStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "GlyphContainerStyle")]
        [Browsable(false)]
        public MarkupExtension GlyphContainerStyle_Source
        {
            get { return GetSource_(BackstageButtonItem.GlyphContainerStyleProperty); }
            set { SetSource(BackstageButtonItem.GlyphContainerStyleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "GlyphStyle")]
        [Browsable(false)]
        
        public System.Windows.Style GlyphStyle
        {
            get { return GetValue<System.Windows.Style>(BackstageButtonItem.GlyphStyleProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.GlyphStyleProperty, value); }
        }
        [Browsable(false)]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "GlyphStyle")]
        public MarkupExtension GlyphStyle_Source
        {
            get { return GetSource_(BackstageButtonItem.GlyphStyleProperty); }
            set { SetSource(BackstageButtonItem.GlyphStyleProperty, value); }
        }
        /// <summary>
        /// KeyGesture is the WPF KeyGesture type and is passed to SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "KeyGesture")]
        
        public System.Windows.Input.KeyGesture KeyGesture
        {
            get { return GetValue<System.Windows.Input.KeyGesture>(BackstageButtonItem.KeyGestureProperty,typeof(BackstageButtonItem)); }
            set { SetValue(BackstageButtonItem.KeyGestureProperty, value); }
        }
        /// <summary>
        /// Source twin for KeyGesture, sharing KeyGestureProperty with the value accessor above, so
        /// the gesture can be supplied through a markup extension instead of an object built in
        /// code.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BackstageButtonItem), "KeyGesture")]
        public MarkupExtension KeyGesture_Source
        {
            get { return GetSource_(BackstageButtonItem.KeyGestureProperty); }
            set { SetSource(BackstageButtonItem.KeyGestureProperty, value); }
        }
    }
}
