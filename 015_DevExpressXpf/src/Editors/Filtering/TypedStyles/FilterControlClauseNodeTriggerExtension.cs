/*
 * Trigger counterpart of FilterControlClauseNodeStyle, deriving from
 * FilterControlNodeBaseTriggerExtension. It carries the same five members: SecondOperandsCount
 * plus the LocalDateTime, One, Several and Two ControlTemplate properties. Each getter calls
 * GetValue with the dependency property and FilterControlClauseNode as owner type, and each setter
 * passes the value to SetValue. No _Source accessors exist here, so each property takes a literal
 * value only.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlClauseNodeTriggerExtension : FilterControlNodeBaseTriggerExtension {
        /// <summary>
        /// Uses the same dependency property as the style's SecondOperandsCount, so both address
        /// one property of FilterControlClauseNode.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsCount")]
        public OperandsCount SecondOperandsCount {
            get { return GetValue<OperandsCount>(FilterControlClauseNode.SecondOperandsCountProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsCountProperty, value); }
        }
        /// <summary>
        /// The template accessors are ControlTemplate-typed and accept only ControlTemplate
        /// instances.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsLocalDateTimeTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsLocalDateTimeTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsOneTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsOneTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsOneTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsOneTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsSeveralTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsSeveralTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsSeveralTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsSeveralTemplateProperty, value); }
        }
        /// <summary>
        /// Last of the four template accessors; like the others, its setter writes through the
        /// fully qualified FilterControlClauseNode property field.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsTwoTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsTwoTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsTwoTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsTwoTemplateProperty, value); }
        }
    }
}
