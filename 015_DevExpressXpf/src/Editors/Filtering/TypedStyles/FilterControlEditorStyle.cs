/*
 * Typed style for FilterControlEditor, derived directly from ContentControlStyle rather than from
 * XPFContentControlStyle. It adds five editor properties: EditMode, FieldInValue, Index, Node and
 * Operator, the last a CriteriaOperator from DevExpress.Data.Filtering. Each has a typed accessor
 * that reads with GetValue, given the dependency property and FilterControlEditor as owner type,
 * and writes with SetValue. Each also has a _Source accessor that gets or sets a MarkupExtension
 * for the same property through GetSource_ and SetSource.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Data.Filtering;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlEditorStyle : ContentControlStyle {
        /// <summary>
        /// Replaces the ContentControlStyle target with FilterControlEditor.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(FilterControlEditor);
        }
        /// <summary>
        /// The type is spelled DevExpress.Xpf.Editors.EditMode, so it names that type and not this
        /// property, which shares the name EditMode.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "EditMode")]
        public DevExpress.Xpf.Editors.EditMode EditMode {
            get { return GetValue<DevExpress.Xpf.Editors.EditMode>(FilterControlEditor.EditModeProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.EditModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "EditMode")]
        public MarkupExtension EditMode_Source { get { return GetSource_(FilterControlEditor.EditModeProperty); } set { SetSource(FilterControlEditor.EditModeProperty, value); } }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "FieldInValue")]
        public bool FieldInValue {
            get { return GetValue<bool>(FilterControlEditor.FieldInValueProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.FieldInValueProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "FieldInValue")]
        public MarkupExtension FieldInValue_Source { get { return GetSource_(FilterControlEditor.FieldInValueProperty); } set { SetSource(FilterControlEditor.FieldInValueProperty, value); } }
        /// <summary>
        /// Index is an int; the accessor passes whatever number it gets, negative or not, straight
        /// to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Index")]
        public int Index {
            get { return GetValue<int>(FilterControlEditor.IndexProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.IndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Index")]
        public MarkupExtension Index_Source { get { return GetSource_(FilterControlEditor.IndexProperty); } set { SetSource(FilterControlEditor.IndexProperty, value); } }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Node")]
        public ClauseNode Node {
            get { return GetValue<ClauseNode>(FilterControlEditor.NodeProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.NodeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Node")]
        public MarkupExtension Node_Source { get { return GetSource_(FilterControlEditor.NodeProperty); } set { SetSource(FilterControlEditor.NodeProperty, value); } }
        /// <summary>
        /// CriteriaOperator values go to SetValue unchanged, including null.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Operator")]
        public CriteriaOperator Operator {
            get { return GetValue<CriteriaOperator>(FilterControlEditor.OperatorProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.OperatorProperty, value); }
        }
        /// <summary>
        /// As with the other _Source members, a markup extension such as a binding can supply the
        /// operator instead of a fixed criteria object.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Operator")]
        public MarkupExtension Operator_Source { get { return GetSource_(FilterControlEditor.OperatorProperty); } set { SetSource(FilterControlEditor.OperatorProperty, value); } }
    }
}
