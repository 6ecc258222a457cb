/*
 * Gives typed styles and triggers named, typed access to the TextBlockService attached values:
 * trimming and foreground switches, highlighting settings, text info, and two routed events.
 * Property accessors forward to the inherited GetValue and SetValue with the matching
 * TextBlockService identifier, and the getters also pass the owner type. Event accessors forward
 * to AddHandler and RemoveHandler with the matching routed event identifier. The style gives each
 * of its seven properties a _Source partner that takes a MarkupExtension, and it carries the
 * events. The trigger repeats the seven value properties only.
 */
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Editors.Helpers.TypedStyles
{
    /// <summary>
    /// A TypedStyleBase subclass with no GetTargetType override; its two regions hold value/source
    /// property pairs and event accessors.
    /// </summary>
    public class TextBlockServiceStyle : TypedStyleBase
    {
        #region Properties

        /// <summary>
        /// Declared bool, so a literal here is true or false; the _Source partner below is the
        /// route for a MarkupExtension.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "AllowIsTextTrimmed")]
        public bool AllowIsTextTrimmed
        {
            get { return GetValue<bool>(TextBlockService.AllowIsTextTrimmedProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.AllowIsTextTrimmedProperty, value); }
        }

        /// <summary>
        /// Passes the same AllowIsTextTrimmedProperty identifier to SetSource and GetSource_,
        /// pairing it with the bool property above.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "AllowIsTextTrimmed")]
        public MarkupExtension AllowIsTextTrimmed_Source
        {
            get { return GetSource_(TextBlockService.AllowIsTextTrimmedProperty); }
            set { SetSource(TextBlockService.AllowIsTextTrimmedProperty, value); }
        }

        /// <summary>
        /// Each of the highlighting-named values that follow is stored under its own identifier, so
        /// a style may set any subset of them independently.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "EnableTextHighlighting")]
        public bool EnableTextHighlighting
        {
            get { return GetValue<bool>(TextBlockService.EnableTextHighlightingProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.EnableTextHighlightingProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "EnableTextHighlighting")]
        public MarkupExtension EnableTextHighlighting_Source
        {
            get { return GetSource_(TextBlockService.EnableTextHighlightingProperty); }
            set { SetSource(TextBlockService.EnableTextHighlightingProperty, value); }
        }

        /// <summary>
        /// The property shares its name with its type; inside
        /// GetValue&lt;HighlightedTextCriteria&gt; the type argument still resolves to the type,
        /// because C# looks only for types in that position.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightedTextCriteria")]
        public HighlightedTextCriteria HighlightedTextCriteria
        {
            get { return GetValue<HighlightedTextCriteria>(TextBlockService.HighlightedTextCriteriaProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightedTextCriteriaProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightedTextCriteria")]
        public MarkupExtension HighlightedTextCriteria_Source
        {
            get { return GetSource_(TextBlockService.HighlightedTextCriteriaProperty); }
            set { SetSource(TextBlockService.HighlightedTextCriteriaProperty, value); }
        }

        /// <summary>
        /// A plain string; null or empty is handed to SetValue unchanged, with no checking in this
        /// class.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightText")]
        public string HighlightText
        {
            get { return GetValue<string>(TextBlockService.HighlightTextProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightTextProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightText")]
        public MarkupExtension HighlightText_Source
        {
            get { return GetSource_(TextBlockService.HighlightTextProperty); }
            set { SetSource(TextBlockService.HighlightTextProperty, value); }
        }

        /// <summary>
        /// Takes any IHighligterAppearance implementation; this class adds no null check before
        /// SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightTextAppearance")]
        public IHighligterAppearance HighlightTextAppearance
        {
            get { return GetValue<IHighligterAppearance>(TextBlockService.HighlightTextAppearanceProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightTextAppearanceProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightTextAppearance")]
        public MarkupExtension HighlightTextAppearance_Source
        {
            get { return GetSource_(TextBlockService.HighlightTextAppearanceProperty); }
            set { SetSource(TextBlockService.HighlightTextAppearanceProperty, value); }
        }

        /// <summary>
        /// Another bool switch, set and read through its own identifier independently of the
        /// highlighting values.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "ListenForegroundChanges")]
        public bool ListenForegroundChanges
        {
            get { return GetValue<bool>(TextBlockService.ListenForegroundChangesProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.ListenForegroundChangesProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "ListenForegroundChanges")]
        public MarkupExtension ListenForegroundChanges_Source
        {
            get { return GetSource_(TextBlockService.ListenForegroundChangesProperty); }
            set { SetSource(TextBlockService.ListenForegroundChangesProperty, value); }
        }

        /// <summary>
        /// GetValue&lt;TextBlockInfo&gt; asks the base for this type with TextBlockService as
        /// owner; the setter forwards the object as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "TextInfo")]
        public TextBlockInfo TextInfo
        {
            get { return GetValue<TextBlockInfo>(TextBlockService.TextInfoProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.TextInfoProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "TextInfo")]
        public MarkupExtension TextInfo_Source
        {
            get { return GetSource_(TextBlockService.TextInfoProperty); }
            set { SetSource(TextBlockService.TextInfoProperty, value); }
        }

        #endregion Properties

        #region Events

        /// <summary>
        /// Uses event accessors rather than a field: subscribing calls AddHandler with
        /// HighlightTextChangedEvent, so the handler is registered through the base class instead
        /// of being kept in a delegate here.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightTextChanged")]
        public event RoutedEventHandler HighlightTextChanged
        {
            add { AddHandler(TextBlockService.HighlightTextChangedEvent, value); }
            remove { RemoveHandler(TextBlockService.HighlightTextChangedEvent, value); }
        }

        /// <summary>
        /// Same add/remove forwarding, keyed by IsTextTrimmedChangedEvent.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "IsTextTrimmedChanged")]
        public event RoutedEventHandler IsTextTrimmedChanged
        {
            add { AddHandler(TextBlockService.IsTextTrimmedChangedEvent, value); }
            remove { RemoveHandler(TextBlockService.IsTextTrimmedChangedEvent, value); }
        }

        #endregion Events
    }

    /// <summary>
    /// Trigger counterpart with the same seven identifiers and owner type but no _Source partners
    /// and no events, so only literal values can be given here.
    /// </summary>
    public class TextBlockServiceTriggerExtension : TypedTriggerBaseExtension
    {
        #region Properties
        [DXTypedStyleDescription(typeof(TextBlockService), "AllowIsTextTrimmed")]
        public bool AllowIsTextTrimmed
        {
            get { return GetValue<bool>(TextBlockService.AllowIsTextTrimmedProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.AllowIsTextTrimmedProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "EnableTextHighlighting")]
        public bool EnableTextHighlighting
        {
            get { return GetValue<bool>(TextBlockService.EnableTextHighlightingProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.EnableTextHighlightingProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightedTextCriteria")]
        public HighlightedTextCriteria HighlightedTextCriteria
        {
            get { return GetValue<HighlightedTextCriteria>(TextBlockService.HighlightedTextCriteriaProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightedTextCriteriaProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightText")]
        public string HighlightText
        {
            get { return GetValue<string>(TextBlockService.HighlightTextProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightTextProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "HighlightTextAppearance")]
        public IHighligterAppearance HighlightTextAppearance
        {
            get { return GetValue<IHighligterAppearance>(TextBlockService.HighlightTextAppearanceProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.HighlightTextAppearanceProperty, value); }
        }

        [DXTypedStyleDescription(typeof(TextBlockService), "ListenForegroundChanges")]
        public bool ListenForegroundChanges
        {
            get { return GetValue<bool>(TextBlockService.ListenForegroundChangesProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.ListenForegroundChangesProperty, value); }
        }

        /// <summary>
        /// Reads and writes the same TextInfoProperty as the style's TextInfo, so style and trigger
        /// address one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextBlockService), "TextInfo")]
        public TextBlockInfo TextInfo
        {
            get { return GetValue<TextBlockInfo>(TextBlockService.TextInfoProperty, typeof(TextBlockService)); }
            set { SetValue(TextBlockService.TextInfoProperty, value); }
        }

        #endregion Properties
    }
}
