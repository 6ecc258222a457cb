/*
 * Typed style for FrameworkContentElement that reports that class as its target type and exposes
 * its framework-level dependency properties and routed events as strongly typed members. Every
 * property comes as a pair. The typed accessor calls the base GetValue with the dependency
 * property and FrameworkContentElement as the owner type. The accessor with the _Source suffix
 * takes a MarkupExtension through GetSource_ and SetSource. Both members of a pair address the
 * same property key. Event add and remove accessors forward to the base AddHandler and
 * RemoveHandler with the matching routed event identifier.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Data;
using System.Windows.Input;
using System.Windows.Markup;

namespace System.Windows.TypedStyles
{
    public class FrameworkContentElementStyle : ContentElementStyle
    {
        /// <summary>
        /// Each derived style here overrides this again with a type lower in the hierarchy, first
        /// DXFrameworkContentElement and then ChartNonVisualElement, so the setters inherited from
        /// this class apply to those elements too.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(FrameworkContentElement);
        }
        /// <summary>
        /// Pairs with BindingGroup_Source below: a literal BindingGroup goes through SetValue,
        /// while a markup extension that produces one goes through SetSource. Both use
        /// FrameworkContentElement.BindingGroupProperty as the key.
        /// </summary>
        [Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is used for the element. ")]
        public BindingGroup BindingGroup
        {
            get
            {
                // The second argument names FrameworkContentElement as the class that owns the
                // property; every getter in this class passes that same owner type.
                return GetValue<BindingGroup>(FrameworkContentElement.BindingGroupProperty,typeof(FrameworkContentElement));
            }
            set
            {
                SetValue(FrameworkContentElement.BindingGroupProperty, value);
            }
        }
        [Description("Gets or sets the \"System.Windows.Data.BindingGroup\"  that is used for the element. ")]
        public MarkupExtension BindingGroup_Source
        {
            get
            {
                // Typed as MarkupExtension rather than BindingGroup; GetSource_ and SetSource are
                // the only calls this accessor pair makes, keyed the same way as the typed pair.
                return GetSource_(FrameworkContentElement.BindingGroupProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.BindingGroupProperty, value);
            }
        }
        /// <summary>
        /// Takes a ContextMenu instance; the ContextMenuOpening and ContextMenuClosing events
        /// declared further down are raised around showing this menu.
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
        [Description("Gets or sets the context menu element that should appear whenever the context menu is requested via user interface (UI) from within this element. ")]
        public MarkupExtension ContextMenu_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.ContextMenuProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.ContextMenuProperty, value);
            }
        }
        /// <summary>
        /// Works together with ForceCursor below. For example, Cursors.Hand here with ForceCursor
        /// true makes WPF show the hand cursor over child elements as well, even where those
        /// elements set their own Cursor.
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
        /// Lets a resource reference or binding provide the cursor instead of a fixed Cursor value,
        /// under the same CursorProperty key.
        /// </summary>
        [Description("Gets or sets the cursor that displays when the mouse pointer is over this element.")]
        public MarkupExtension Cursor_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.CursorProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.CursorProperty, value);
            }
        }
        /// <summary>
        /// In WPF the data context flows to child elements that set none of their own, so a value
        /// set here becomes the default binding source for the content below the element.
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
        /// Lets a markup extension such as a Binding supply the data context instead of a fixed
        /// object; the key is the same DataContextProperty that the typed accessor uses.
        /// </summary>
        [Description("Gets or sets the data context for an element when it participates in data binding. ")]
        public MarkupExtension DataContext_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.DataContextProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.DataContextProperty, value);
            }
        }
        /// <summary>
        /// Expects a Style for the focus indicator; in WPF a null value means no focus visual is
        /// drawn when the element gains keyboard focus.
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
        [Description("Gets or sets an object that enables customization of appearance, effects, or other style characteristics that will apply to this element when it captures keyboard focus.")]
        public MarkupExtension FocusVisualStyle_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.FocusVisualStyleProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.FocusVisualStyleProperty, value);
            }
        }
        /// <summary>
        /// False leaves child elements free to show their own cursors; only true makes the Cursor
        /// above take precedence over theirs.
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
        [Description("Gets or sets a value indicating whether this \"System.Windows.FrameworkContentElement\"  should force the user interface (UI) to render the cursor as declared by this instance's \"System.Windows.FrameworkContentElement.Cursor\"  property.")]
        public MarkupExtension ForceCursor_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.ForceCursorProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.ForceCursorProperty, value);
            }
        }
        /// <summary>
        /// Holds an InputScope that describes the expected kind of text input, which WPF passes on
        /// to input methods.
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
        [Description("Gets or sets the context for input used by this \"System.Windows.FrameworkContentElement\" .")]
        public MarkupExtension InputScope_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.InputScopeProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.InputScopeProperty, value);
            }
        }
        /// <summary>
        /// Takes an XmlLanguage, for example XmlLanguage.GetLanguage("de-DE"). WPF passes this
        /// value down the element tree and uses it for culture-dependent formatting, such as in
        /// bindings.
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
        [Description("Gets or sets localization/globalization language information that applies to an individual element.")]
        public MarkupExtension Language_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.LanguageProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.LanguageProperty, value);
            }
        }
        /// <summary>
        /// A plain string keyed by NameProperty; the _Source variant below lets a markup extension
        /// produce the string instead.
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
        [Description("Gets or sets the identifying name of the element. The name provides an instance reference so that programmatic code-behind, such as event handler code, can refer to an element once it is constructed during parsing of XAML. ")]
        public MarkupExtension Name_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.NameProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.NameProperty, value);
            }
        }
        /// <summary>
        /// When true, WPF skips the element's theme style, so only explicit styles and local values
        /// decide its look; false keeps the theme style underneath.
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
        [Description("Gets or sets a value indicating whether this element incorporates style properties from theme styles. ")]
        public MarkupExtension OverridesDefaultStyle_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.OverridesDefaultStyleProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.OverridesDefaultStyleProperty, value);
            }
        }
        /// <summary>
        /// Takes an ordinary WPF Style object and stores it under
        /// FrameworkContentElement.StyleProperty, the same way the other typed setters store their
        /// values.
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
        [Description("Gets or sets the style to be used by this element.  ")]
        public MarkupExtension Style_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.StyleProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.StyleProperty, value);
            }
        }
        /// <summary>
        /// Typed as object, so any value, from a string to an instance of a custom class, is stored
        /// unchanged under TagProperty; WPF itself does not interpret it.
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
        [Description("Gets or sets an arbitrary object value that can be used to store custom information about this element.  ")]
        public MarkupExtension Tag_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.TagProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.TagProperty, value);
            }
        }
        /// <summary>
        /// Also typed as object: a plain string is shown as tooltip text, while a ToolTip instance
        /// is used as the popup itself. This pair alone carries the Appearance category.
        /// </summary>
        [Description("Gets or sets the tool-tip object that is displayed for this element in the user interface (UI). ")]
        [Category("Appearance")]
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
        [Category("Appearance")]
        [Description("Gets or sets the tool-tip object that is displayed for this element in the user interface (UI). ")]
        public MarkupExtension ToolTip_Source
        {
            get
            {
                return GetSource_(FrameworkContentElement.ToolTipProperty);
            }
            set
            {
                SetSource(FrameworkContentElement.ToolTipProperty, value);
            }
        }
        /// <summary>
        /// Add and remove forward the delegate to the base AddHandler and RemoveHandler under the
        /// same routed event identifier; every event in this class repeats that pattern.
        /// </summary>
        [Description("Occurs just before any context menu on the element is closed. ")]
        public event ContextMenuEventHandler ContextMenuClosing
        {
            add
            {
                AddHandler(FrameworkContentElement.ContextMenuClosingEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.ContextMenuClosingEvent, value);
            }
        }
        /// <summary>
        /// Raised before the menu from the ContextMenu property is shown; in WPF, setting Handled
        /// on the event arguments stops the menu from opening.
        /// </summary>
        [Description(" Occurs when any context menu on the element is opened. ")]
        public event ContextMenuEventHandler ContextMenuOpening
        {
            add
            {
                AddHandler(FrameworkContentElement.ContextMenuOpeningEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.ContextMenuOpeningEvent, value);
            }
        }
        /// <summary>
        /// Both accessors use LoadedEvent; together with Unloaded below, it lets handlers attached
        /// through the style set up and tear down work around the element's time in a loaded tree.
        /// </summary>
        [Description(" Occurs when the element is laid out, rendered, and ready for interaction. ")]
        public event RoutedEventHandler Loaded
        {
            add
            {
                AddHandler(FrameworkContentElement.LoadedEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.LoadedEvent, value);
            }
        }
        /// <summary>
        /// Concerns the tooltip built from the ToolTip property above; registration again goes
        /// through the base AddHandler with ToolTipClosingEvent.
        /// </summary>
        [Description(" Occurs just before any tooltip on the element is closed. ")]
        public event ToolTipEventHandler ToolTipClosing
        {
            add
            {
                AddHandler(FrameworkContentElement.ToolTipClosingEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.ToolTipClosingEvent, value);
            }
        }
        /// <summary>
        /// In WPF, marking this event handled keeps the tooltip from opening, which lets a handler
        /// decide each time whether the ToolTip value is shown.
        /// </summary>
        [Description(" Occurs when any tooltip on the element is opened. ")]
        public event ToolTipEventHandler ToolTipOpening
        {
            add
            {
                AddHandler(FrameworkContentElement.ToolTipOpeningEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.ToolTipOpeningEvent, value);
            }
        }
        /// <summary>
        /// Counterpart of Loaded; both accessors name UnloadedEvent, so adding and removing address
        /// the same routed event.
        /// </summary>
        [Description("Occurs when the element is removed from an element tree of loaded elements. ")]
        public event RoutedEventHandler Unloaded
        {
            add
            {
                AddHandler(FrameworkContentElement.UnloadedEvent, value);
            }
            remove
            {
                RemoveHandler(FrameworkContentElement.UnloadedEvent, value);
            }
        }
    }
}
