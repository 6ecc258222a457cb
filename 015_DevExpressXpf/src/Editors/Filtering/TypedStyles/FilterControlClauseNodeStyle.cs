/*
 * Typed style for FilterControlClauseNode, derived from FilterControlNodeBaseStyle, so the
 * node-base and control members are inherited and only the reported target type changes. It adds
 * SecondOperandsCount, of type OperandsCount, and four ControlTemplate properties named for the
 * One, Two, Several and LocalDateTime cases of the second operands. Every property is exposed as a
 * typed accessor over GetValue and SetValue. Each also has a _Source accessor that gets and sets a
 * MarkupExtension for the same dependency property through GetSource_ and SetSource.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlClauseNodeStyle : FilterControlNodeBaseStyle {
        /// <summary>
        /// Narrows the base answer, FilterControlNodeBase, to the concrete clause-node type.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(FilterControlClauseNode);
        }
        /// <summary>
        /// Each attribute in this class names FilterControlClauseNode as owner, together with the
        /// property name that matches the dependency property the accessors pass.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsCount")]
        public OperandsCount SecondOperandsCount {
            get { return GetValue<OperandsCount>(FilterControlClauseNode.SecondOperandsCountProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsCountProperty, value); }
        }
        /// <summary>
        /// Lets the count come from a markup extension, such as a binding, instead of a fixed
        /// OperandsCount value.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsCount")]
        public MarkupExtension SecondOperandsCount_Source { get { return GetSource_(FilterControlClauseNode.SecondOperandsCountProperty); } set { SetSource(FilterControlClauseNode.SecondOperandsCountProperty, value); } }
        /// <summary>
        /// Typed as ControlTemplate, so only a control template can be assigned; the getter asks
        /// GetValue for that type.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsLocalDateTimeTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsLocalDateTimeTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsLocalDateTimeTemplate")]
        public MarkupExtension SecondOperandsLocalDateTimeTemplate_Source { get { return GetSource_(FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty); } set { SetSource(FilterControlClauseNode.SecondOperandsLocalDateTimeTemplateProperty, value); } }
        /// <summary>
        /// The One, Several and Two templates repeat this accessor pair; only the dependency
        /// property passed to GetValue, SetValue, GetSource_ and SetSource differs.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsOneTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsOneTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsOneTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsOneTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsOneTemplate")]
        public MarkupExtension SecondOperandsOneTemplate_Source { get { return GetSource_(FilterControlClauseNode.SecondOperandsOneTemplateProperty); } set { SetSource(FilterControlClauseNode.SecondOperandsOneTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsSeveralTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsSeveralTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsSeveralTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsSeveralTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsSeveralTemplate")]
        public MarkupExtension SecondOperandsSeveralTemplate_Source { get { return GetSource_(FilterControlClauseNode.SecondOperandsSeveralTemplateProperty); } set { SetSource(FilterControlClauseNode.SecondOperandsSeveralTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsTwoTemplate")]
        public System.Windows.Controls.ControlTemplate SecondOperandsTwoTemplate {
            get { return GetValue<System.Windows.Controls.ControlTemplate>(FilterControlClauseNode.SecondOperandsTwoTemplateProperty, typeof(FilterControlClauseNode)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlClauseNode.SecondOperandsTwoTemplateProperty, value); }
        }
        /// <summary>
        /// This accessor and SecondOperandsTwoTemplate both go to
        /// SecondOperandsTwoTemplateProperty, so a source and a literal value name the same target.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlClauseNode), "SecondOperandsTwoTemplate")]
        public MarkupExtension SecondOperandsTwoTemplate_Source { get { return GetSource_(FilterControlClauseNode.SecondOperandsTwoTemplateProperty); } set { SetSource(FilterControlClauseNode.SecondOperandsTwoTemplateProperty, value); } }
    }
}
