/*
 * Trigger-side access to the four TextItemAspect properties. It offers literal values only. Each
 * getter passes TextItemAspect as the owner type, and each setter writes that type's dependency
 * property.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows;
    using System.Windows.Markup;
    using DevExpress.XtraReports.Design;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class TextItemAspectTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        
        /// <summary>
        /// Literal boolean for TextItemAspect.IsMultilineProperty.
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
        /// Literal boolean for TextItemAspect.IsTextItemProperty.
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
        /// String array stored as a single value for TextItemAspect.LinesProperty.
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
        /// Literal string for TextItemAspect.TextProperty. It is distinct from Lines.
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
    }
}
