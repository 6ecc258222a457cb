/*
 * Exposes AccordionItem's dependency properties as strongly typed members of a style object
 * derived from TreeViewItemStyle, so the inherited tree-item setters and these accordion-specific
 * ones live on one object. Each setting comes as a pair. One member is a typed property whose
 * getter reads through the inherited GetValue, passing the dependency property key and
 * AccordionItem as owner type. The other is a MarkupExtension property with the _Source suffix
 * that routes the same key through GetSource_ and SetSource. The two members of a pair share one
 * key, and the class keeps no fields of its own.
 */
namespace DevExpress.Xpf.Accordion.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Input;
    using System.Windows.Markup;
    using System.Windows.Media;

    public class AccordionItemStyle : TreeViewItemStyle {
        /// <summary>
        /// Reports AccordionItem as the type this style targets, which matches the class that
        /// declares every dependency property key used below.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(AccordionItem);
        }
        /// <summary>
        /// The description attribute names the member with nameof, so renaming
        /// AccordionItem.Command breaks the build here instead of leaving a stale string. The
        /// _Source twin below carries the identical attribute, so both members of the pair describe
        /// one setting.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.Command))]
        public ICommand Command {
            // Every getter in this class passes AccordionItem as the owner type, the class that
            // declares the key in the same call. When copying a pair for a new property, update
            // the key and the owner type together.
            get { return GetValue<ICommand>(AccordionItem.CommandProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.CommandProperty, value); }
        }
        /// <summary>
        /// Takes a MarkupExtension instead of a literal ICommand and hands it to SetSource under
        /// the same CommandProperty key as Command. The getter returns what GetSource_ reports for
        /// that key, a MarkupExtension rather than an ICommand.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.Command))]
        public MarkupExtension Command_Source {
            get { return GetSource_(AccordionItem.CommandProperty); }
            set { SetSource(AccordionItem.CommandProperty, value); }
        }
        /// <summary>
        /// Typed as object, so any value, including null, reaches SetValue unchanged; no conversion
        /// or check happens in this accessor.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.CommandParameter))]
        public object CommandParameter {
            get { return GetValue<object>(AccordionItem.CommandParameterProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.CommandParameterProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.CommandParameter))]
        public MarkupExtension CommandParameter_Source {
            get { return GetSource_(AccordionItem.CommandParameterProperty); }
            set { SetSource(AccordionItem.CommandParameterProperty, value); }
        }
        /// <summary>
        /// Command, CommandParameter and CommandTarget mirror the three members of WPF's
        /// ICommandSource. In WPF, CommandTarget matters only for routed commands, where it picks
        /// the element the command is raised on.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.CommandTarget))]
        public IInputElement CommandTarget {
            get { return GetValue<IInputElement>(AccordionItem.CommandTargetProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.CommandTargetProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.CommandTarget))]
        public MarkupExtension CommandTarget_Source {
            get { return GetSource_(AccordionItem.CommandTargetProperty); }
            set { SetSource(AccordionItem.CommandTargetProperty, value); }
        }
        /// <summary>
        /// The nullable enum lets the getter return null, which keeps "no value" apart from every
        /// enum member. ItemDisplayMode below is non-nullable and has no such state.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ExpandButtonPosition))]
        public ExpandButtonPosition? ExpandButtonPosition {
            get { return GetValue<ExpandButtonPosition?>(AccordionItem.ExpandButtonPositionProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.ExpandButtonPositionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ExpandButtonPosition))]
        public MarkupExtension ExpandButtonPosition_Source {
            get { return GetSource_(AccordionItem.ExpandButtonPositionProperty); }
            set { SetSource(AccordionItem.ExpandButtonPositionProperty, value); }
        }
        /// <summary>
        /// Glyph, GlyphTemplate and GlyphTemplateSelector are three separate keys. No code here
        /// relates them, so setting one neither clears nor checks the others.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.Glyph))]
        public ImageSource Glyph {
            get { return GetValue<ImageSource>(AccordionItem.GlyphProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.GlyphProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.Glyph))]
        public MarkupExtension Glyph_Source {
            get { return GetSource_(AccordionItem.GlyphProperty); }
            set { SetSource(AccordionItem.GlyphProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphPosition))]
        public GlyphPosition? GlyphPosition {
            get { return GetValue<GlyphPosition?>(AccordionItem.GlyphPositionProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.GlyphPositionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphPosition))]
        public MarkupExtension GlyphPosition_Source {
            get { return GetSource_(AccordionItem.GlyphPositionProperty); }
            set { SetSource(AccordionItem.GlyphPositionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphTemplate))]
        public DataTemplate GlyphTemplate {
            get { return GetValue<DataTemplate>(AccordionItem.GlyphTemplateProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.GlyphTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphTemplate))]
        public MarkupExtension GlyphTemplate_Source {
            get { return GetSource_(AccordionItem.GlyphTemplateProperty); }
            set { SetSource(AccordionItem.GlyphTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphTemplateSelector))]
        public DataTemplateSelector GlyphTemplateSelector {
            get { return GetValue<DataTemplateSelector>(AccordionItem.GlyphTemplateSelectorProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.GlyphTemplateSelectorProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.GlyphTemplateSelector))]
        public MarkupExtension GlyphTemplateSelector_Source {
            get { return GetSource_(AccordionItem.GlyphTemplateSelectorProperty); }
            set { SetSource(AccordionItem.GlyphTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// bool? has three states (true, false and null), while ShowInCollapsedMode and
        /// AllowPeekForm below have only two. Only HighlightOnHover and HighlightOnPress can report
        /// a value as null.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.HighlightOnHover))]
        public bool? HighlightOnHover {
            get { return GetValue<bool?>(AccordionItem.HighlightOnHoverProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.HighlightOnHoverProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.HighlightOnHover))]
        public MarkupExtension HighlightOnHover_Source {
            get { return GetSource_(AccordionItem.HighlightOnHoverProperty); }
            set { SetSource(AccordionItem.HighlightOnHoverProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.HighlightOnPress))]
        public bool? HighlightOnPress {
            get { return GetValue<bool?>(AccordionItem.HighlightOnPressProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.HighlightOnPressProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.HighlightOnPress))]
        public MarkupExtension HighlightOnPress_Source {
            get { return GetSource_(AccordionItem.HighlightOnPressProperty); }
            set { SetSource(AccordionItem.HighlightOnPressProperty, value); }
        }
        /// <summary>
        /// Non-nullable, so the getter's result is always an ItemDisplayMode value and never null.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ItemDisplayMode))]
        public ItemDisplayMode ItemDisplayMode {
            get { return GetValue<ItemDisplayMode>(AccordionItem.ItemDisplayModeProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.ItemDisplayModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ItemDisplayMode))]
        public MarkupExtension ItemDisplayMode_Source {
            get { return GetSource_(AccordionItem.ItemDisplayModeProperty); }
            set { SetSource(AccordionItem.ItemDisplayModeProperty, value); }
        }
        /// <summary>
        /// A reference-typed string, so null passes straight to SetValue with no check here.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.SearchTag))]
        public string SearchTag {
            get { return GetValue<string>(AccordionItem.SearchTagProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.SearchTagProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.SearchTag))]
        public MarkupExtension SearchTag_Source {
            get { return GetSource_(AccordionItem.SearchTagProperty); }
            set { SetSource(AccordionItem.SearchTagProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ShowInCollapsedMode))]
        public bool ShowInCollapsedMode {
            get { return GetValue<bool>(AccordionItem.ShowInCollapsedModeProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.ShowInCollapsedModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.ShowInCollapsedMode))]
        public MarkupExtension ShowInCollapsedMode_Source {
            get { return GetSource_(AccordionItem.ShowInCollapsedModeProperty); }
            set { SetSource(AccordionItem.ShowInCollapsedModeProperty, value); }
        }
        /// <summary>
        /// AllowPeekForm, PeekFormTemplate and PeekFormTemplateSelector are independent keys.
        /// Setting a template here does not set AllowPeekForm, so each one has to be assigned on
        /// its own.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.AllowPeekForm))]
        public bool AllowPeekForm {
            get { return GetValue<bool>(AccordionItem.AllowPeekFormProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.AllowPeekFormProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.AllowPeekForm))]
        public MarkupExtension AllowPeekForm_Source {
            get { return GetSource_(AccordionItem.AllowPeekFormProperty); }
            set { SetSource(AccordionItem.AllowPeekFormProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.PeekFormTemplate))]
        public DataTemplate PeekFormTemplate {
            get { return GetValue<DataTemplate>(AccordionItem.PeekFormTemplateProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.PeekFormTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.PeekFormTemplate))]
        public MarkupExtension PeekFormTemplate_Source {
            get { return GetSource_(AccordionItem.PeekFormTemplateProperty); }
            set { SetSource(AccordionItem.PeekFormTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.PeekFormTemplateSelector))]
        public DataTemplateSelector PeekFormTemplateSelector {
            get { return GetValue<DataTemplateSelector>(AccordionItem.PeekFormTemplateSelectorProperty, typeof(AccordionItem)); }
            set { SetValue(AccordionItem.PeekFormTemplateSelectorProperty, value); }
        }
        /// <summary>
        /// This is the last pair of the class. A new AccordionItem property follows the same shape:
        /// a typed member and a _Source member, both carrying the same description attribute and
        /// the same dependency property key.
        /// </summary>
        [DXTypedStyleDescription(typeof(AccordionItem), nameof(AccordionItem.PeekFormTemplateSelector))]
        public MarkupExtension PeekFormTemplateSelector_Source {
            get { return GetSource_(AccordionItem.PeekFormTemplateSelectorProperty); }
            set { SetSource(AccordionItem.PeekFormTemplateSelectorProperty, value); }
        }
    }
}
