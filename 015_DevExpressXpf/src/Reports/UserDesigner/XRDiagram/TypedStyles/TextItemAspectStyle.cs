/*
 * Exposes four TextItemAspect properties as typed style properties: IsMultiline, IsTextItem, Lines
 * and Text. Each one has a literal form and a markup-extension _Source form writing the same
 * dependency property. The class derives from TypedStyleBase directly and does not override
 * GetTargetType, so the target comes from that base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows;
    using System.Windows.Diagnostics;
    using System.Windows.Markup;
    using DevExpress.XtraReports.Design;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class TextItemAspectStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        
        /// <summary>
        /// Boolean flag, read through GetValue with TextItemAspect as the owner type and written as
        /// a setter value.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "IsMultiline")]
        public bool IsMultiline {
            get {
                return this.GetValue<bool>(TextItemAspect.IsMultilineProperty, typeof(TextItemAspect));
            }
            set {
                SetValue(TextItemAspect.IsMultilineProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of IsMultiline, so a binding can drive the flag. It shares
        /// IsMultilineProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "IsMultiline")]
        public System.Windows.Markup.MarkupExtension IsMultiline_Source {
            get {
                return GetSource_(TextItemAspect.IsMultilineProperty);
            }
            set {
                SetSource(TextItemAspect.IsMultilineProperty, value);
            }
        }

        /// <summary>
        /// Boolean flag on TextItemAspect. The _Source twin below targets the same property.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "IsTextItem")]
        public bool IsTextItem {
            get {
                return this.GetValue<bool>(TextItemAspect.IsTextItemProperty, typeof(TextItemAspect));
            }
            set {
                SetValue(TextItemAspect.IsTextItemProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of IsTextItem.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "IsTextItem")]
        public System.Windows.Markup.MarkupExtension IsTextItem_Source {
            get {
                return GetSource_(TextItemAspect.IsTextItemProperty);
            }
            set {
                SetSource(TextItemAspect.IsTextItemProperty, value);
            }
        }
        
        /// <summary>
        /// Stores the whole string array as one setter value. Lines and Text are separate
        /// dependency properties with separate getters and setters.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "Lines")]
        public string[] Lines {
            get {
                return this.GetValue<string[]>(TextItemAspect.LinesProperty, typeof(TextItemAspect));
            }
            set {
                SetValue(TextItemAspect.LinesProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of Lines. It shares TextItemAspect.LinesProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "Lines")]
        public System.Windows.Markup.MarkupExtension Lines_Source {
            get {
                return GetSource_(TextItemAspect.LinesProperty);
            }
            set {
                SetSource(TextItemAspect.LinesProperty, value);
            }
        }

        /// <summary>
        /// Single string value, read and written on TextItemAspect.TextProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "Text")]
        public string Text {
            get {
                return this.GetValue<string>(TextItemAspect.TextProperty, typeof(TextItemAspect));
            }
            set {
                SetValue(TextItemAspect.TextProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of Text, keyed on the same TextProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(TextItemAspect), "Text")]
        public System.Windows.Markup.MarkupExtension Text_Source {
            get {
                return GetSource_(TextItemAspect.TextProperty);
            }
            set {
                SetSource(TextItemAspect.TextProperty, value);
            }
        }
    }
}
