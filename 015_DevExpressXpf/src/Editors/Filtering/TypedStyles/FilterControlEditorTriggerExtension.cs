/*
 * Trigger counterpart of FilterControlEditorStyle, deriving from ContentControlTriggerExtension
 * and exposing EditMode, FieldInValue, Index, Node and Operator. Each getter calls GetValue with
 * FilterControlEditor's dependency property and owner type; each setter passes the value unchanged
 * to SetValue. No _Source companions are declared, so values are given directly.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Data.Filtering;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlEditorTriggerExtension : ContentControlTriggerExtension {
        /// <summary>
        /// Fully qualified so that the type name refers to DevExpress.Xpf.Editors.EditMode and not
        /// to the property declared here.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "EditMode")]
        public DevExpress.Xpf.Editors.EditMode EditMode {
            get { return GetValue<DevExpress.Xpf.Editors.EditMode>(FilterControlEditor.EditModeProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.EditModeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "FieldInValue")]
        public bool FieldInValue {
            get { return GetValue<bool>(FilterControlEditor.FieldInValueProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.FieldInValueProperty, value); }
        }
        /// <summary>
        /// Int property; no range is enforced at this level.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Index")]
        public int Index {
            get { return GetValue<int>(FilterControlEditor.IndexProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.IndexProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Node")]
        public ClauseNode Node {
            get { return GetValue<ClauseNode>(FilterControlEditor.NodeProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.NodeProperty, value); }
        }
        /// <summary>
        /// Operator takes a CriteriaOperator, the filtering expression type imported from
        /// DevExpress.Data.Filtering.
        /// </summary>
        [DXTypedStyleDescription(typeof(FilterControlEditor), "Operator")]
        public CriteriaOperator Operator {
            get { return GetValue<CriteriaOperator>(FilterControlEditor.OperatorProperty, typeof(FilterControlEditor)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FilterControlEditor.OperatorProperty, value); }
        }
    }
}
