/*
 * Trigger-side counterpart of FieldInOperationButtonControlStyle, deriving from
 * XPFContentControlTriggerExtension. It exposes ColumnCaption, Node and OperatorPropertyName as
 * typed accessors. Each getter calls GetValue with the control's dependency property and owner
 * type, and each setter hands the value straight to SetValue. There are no _Source companions, so
 * only direct values can be given here.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Core.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FieldInOperationButtonControlTriggerExtension : XPFContentControlTriggerExtension {
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "ColumnCaption")]
        public object ColumnCaption {
            get { return GetValue<object>(FieldInOperationButtonControl.ColumnCaptionProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.ColumnCaptionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "Node")]
        public ClauseNode Node {
            get { return GetValue<ClauseNode>(FieldInOperationButtonControl.NodeProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.NodeProperty, value); }
        }
        /// <summary>
        /// A null or empty string reaches SetValue as is; no check happens in this accessor.
        /// </summary>
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "OperatorPropertyName")]
        public string OperatorPropertyName {
            get { return GetValue<string>(FieldInOperationButtonControl.OperatorPropertyNameProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.OperatorPropertyNameProperty, value); }
        }
    }
}
