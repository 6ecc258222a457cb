/*
 * Typed style for FieldInOperationButtonControl, built on XPFContentControlStyle, so the
 * content-control members come from the base chain. This class adds ColumnCaption, Node and
 * OperatorPropertyName. Each property appears twice. The typed accessor reads through GetValue,
 * passing the dependency property and its owner type, and writes through SetValue. A _Source
 * companion gets and sets a MarkupExtension for the same dependency property through GetSource_
 * and SetSource. Both forms pass the same static property field, so they address one property of
 * the control.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FieldInOperationButtonControlStyle : XPFContentControlStyle {
        /// <summary>
        /// Replaces the base answer of XPFContentControl with the button control itself.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(FieldInOperationButtonControl);
        }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "ColumnCaption")]
        public object ColumnCaption {
            get { return GetValue<object>(FieldInOperationButtonControl.ColumnCaptionProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.ColumnCaptionProperty, value); }
        }
        /// <summary>
        /// Takes a markup extension, such as a binding, in place of a literal caption.
        /// </summary>
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "ColumnCaption")]
        public MarkupExtension ColumnCaption_Source { get { return GetSource_(FieldInOperationButtonControl.ColumnCaptionProperty); } set { SetSource(FieldInOperationButtonControl.ColumnCaptionProperty, value); } }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "Node")]
        public ClauseNode Node {
            get { return GetValue<ClauseNode>(FieldInOperationButtonControl.NodeProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.NodeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "Node")]
        public MarkupExtension Node_Source { get { return GetSource_(FieldInOperationButtonControl.NodeProperty); } set { SetSource(FieldInOperationButtonControl.NodeProperty, value); } }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "OperatorPropertyName")]
        public string OperatorPropertyName {
            get { return GetValue<string>(FieldInOperationButtonControl.OperatorPropertyNameProperty, typeof(FieldInOperationButtonControl)); }
            set { this.SetValue(DevExpress.Xpf.Editors.Filtering.FieldInOperationButtonControl.OperatorPropertyNameProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FieldInOperationButtonControl), "OperatorPropertyName")]
        public MarkupExtension OperatorPropertyName_Source { get { return GetSource_(FieldInOperationButtonControl.OperatorPropertyNameProperty); } set { SetSource(FieldInOperationButtonControl.OperatorPropertyNameProperty, value); } }
    }
}
