/*
 * Trigger extension for FrameworkContentElement that adds the framework-level properties to the
 * content-element trigger base. Each property is a typed accessor over the base GetValue and
 * SetValue, keyed by the FrameworkContentElement dependency property, with FrameworkContentElement
 * passed as the owner type. Unlike FrameworkContentElementStyle, it has no _Source accessors, no
 * events and no GetTargetType override, so every value here must be a literal of the property's
 * type.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Input;
using System.Windows.Markup;

namespace System.Windows.TypedStyles
{
    public class FrameworkContentElementTriggerExtension : ContentElementTriggerExtension
    {
        /// <summary>
        /// Typed as BindingGroup; the setter stores the given instance under BindingGroupProperty,
        /// and no markup extension can supply it in this class.
        /// </summary>
        [Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is used for the element. ")]
        public BindingGroup BindingGroup
        {
            get
            {
                return GetValue<BindingGroup>(FrameworkContentElement.BindingGroupProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.BindingGroupProperty, value);
            }
        }
        /// <summary>
        /// Holds a ContextMenu instance; its opening and closing events can be handled only through
        /// the style class, since this extension declares no events.
        /// </summary>
        [Description("Gets or sets the context menu element that should appear whenever the context menu is requested via user interface (UI) from within this element. ")]
        public ContextMenu ContextMenu
        {
            get
            {
                return GetValue<ContextMenu>(FrameworkContentElement.ContextMenuProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.ContextMenuProperty, value);
            }
        }
        /// <summary>
        /// Mostly meaningful together with ForceCursor below, which in WPF decides whether this
        /// cursor also overrides those of child elements.
        /// </summary>
        [Description("Gets or sets the cursor that displays when the mouse pointer is over this element.")]
        public Cursor Cursor
        {
            get
            {
                return GetValue<Cursor>(FrameworkContentElement.CursorProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.CursorProperty, value);
            }
        }
        /// <summary>
        /// Typed as object, so any data object can be given; in WPF the value flows to child
        /// elements that set no data context of their own.
        /// </summary>
        [Description("Gets or sets the data context for an element when it participates in data binding. ")]
        public object DataContext
        {
            get
            {
                return GetValue<object>(FrameworkContentElement.DataContextProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.DataContextProperty, value);
            }
        }
        /// <summary>
        /// A Style for the focus indicator; in WPF, null means no focus visual is drawn.
        /// </summary>
        [Description("Gets or sets an object that enables customization of appearance, effects, or other style characteristics that will apply to this element when it captures keyboard focus.")]
        public Style FocusVisualStyle
        {
            get
            {
                return GetValue<Style>(FrameworkContentElement.FocusVisualStyleProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.FocusVisualStyleProperty, value);
            }
        }
        /// <summary>
        /// Only true lets the Cursor value above win over cursors set on child elements.
        /// </summary>
        [Description("Gets or sets a value indicating whether this \"System.Windows.FrameworkContentElement\"  should force the user interface (UI) to render the cursor as declared by this instance's \"System.Windows.FrameworkContentElement.Cursor\"  property.")]
        public bool ForceCursor
        {
            get
            {
                return GetValue<bool>(FrameworkContentElement.ForceCursorProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.ForceCursorProperty, value);
            }
        }
        /// <summary>
        /// Stores an InputScope object under InputScopeProperty, as the style's typed accessor
        /// does, but without a markup-extension variant.
        /// </summary>
        [Description("Gets or sets the context for input used by this \"System.Windows.FrameworkContentElement\" .")]
        public InputScope InputScope
        {
            get
            {
                return GetValue<InputScope>(FrameworkContentElement.InputScopeProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.InputScopeProperty, value);
            }
        }
        /// <summary>
        /// Expects an XmlLanguage object, for example one from XmlLanguage.GetLanguage, rather than
        /// a culture name string.
        /// </summary>
        [Description("Gets or sets localization/globalization language information that applies to an individual element.")]
        public XmlLanguage Language
        {
            get
            {
                return GetValue<XmlLanguage>(FrameworkContentElement.LanguageProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.LanguageProperty, value);
            }
        }
        /// <summary>
        /// A plain string stored under NameProperty; unlike in the style, no markup extension can
        /// produce it.
        /// </summary>
        [Description("Gets or sets the identifying name of the element. The name provides an instance reference so that programmatic code-behind, such as event handler code, can refer to an element once it is constructed during parsing of XAML. ")]
        public string Name
        {
            get
            {
                return GetValue<string>(FrameworkContentElement.NameProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.NameProperty, value);
            }
        }
        /// <summary>
        /// True makes WPF skip the element's theme style; false keeps that style underneath.
        /// </summary>
        [Description("Gets or sets a value indicating whether this element incorporates style properties from theme styles. ")]
        public bool OverridesDefaultStyle
        {
            get
            {
                return GetValue<bool>(FrameworkContentElement.OverridesDefaultStyleProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.OverridesDefaultStyleProperty, value);
            }
        }
        /// <summary>
        /// An ordinary WPF Style object, keyed by StyleProperty like the other setters.
        /// </summary>
        [Description("Gets or sets the style to be used by this element.  ")]
        public Style Style
        {
            get
            {
                return GetValue<Style>(FrameworkContentElement.StyleProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.StyleProperty, value);
            }
        }
        /// <summary>
        /// Any object may be stored here unchanged; WPF itself does not interpret Tag.
        /// </summary>
        [Description("Gets or sets an arbitrary object value that can be used to store custom information about this element.  ")]
        public object Tag
        {
            get
            {
                return GetValue<object>(FrameworkContentElement.TagProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.TagProperty, value);
            }
        }
        /// <summary>
        /// Typed as object like Tag, so it accepts text or a ToolTip instance; it is the only
        /// member here in the Appearance category.
        /// </summary>
        [Category("Appearance")]
        [Description("Gets or sets the tool-tip object that is displayed for this element in the user interface (UI). ")]
        public object ToolTip
        {
            get
            {
                return GetValue<object>(FrameworkContentElement.ToolTipProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.ToolTipProperty, value);
            }
        }
    }
}
