/*
 * Exposes the editable values of SummaryUITypeEditor as strongly typed properties on a trigger
 * extension, so markup can read and assign them by name. Every getter calls the inherited
 * GetValue<T> with the matching SummaryUITypeEditor dependency property and
 * typeof(SummaryUITypeEditor). Every setter passes the new value to SetValue, keyed by that same
 * dependency property. The class holds no fields of its own; the dependency property identifiers
 * on SummaryUITypeEditor are the only keys linking each wrapper to the editor.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;

using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.Native.ReportExtensions;
using DevExpress.Diagram.Core;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Reports.UserDesigner.FieldList;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
    /// <summary>
    /// Each member pairs a CLR property with one SummaryUITypeEditor dependency property. The type
    /// argument given to GetValue is always the property's own declared type, so changing a
    /// property's type means changing both places.
    /// </summary>
    public class SummaryUITypeEditorTriggerExtension : ControlTriggerExtension {
        /// <summary>
        /// The attribute names the editor type and, through nameof, this property's own name, so
        /// renaming the property also changes the recorded description key.
        /// </summary>
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(BoundField))]
        public BindingData BoundField { get { return GetValue<BindingData>(SummaryUITypeEditor.BoundFieldProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.BoundFieldProperty, value); } }
        /// <summary>
        /// EditValue is a SelectionModel&lt;XRSummary&gt;, while SelectionModel further down
        /// carries IDiagramItem; the two are stored under different dependency properties and never
        /// share a value.
        /// </summary>
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(EditValue))]
        public SelectionModel<XRSummary> EditValue { get { return GetValue<SelectionModel<XRSummary>>(SummaryUITypeEditor.EditValueProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.EditValueProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(FieldListNodes))]
        public IEnumerable<FieldListNodeBase> FieldListNodes { get { return GetValue<IEnumerable<FieldListNodeBase>>(SummaryUITypeEditor.FieldListNodesProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.FieldListNodesProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(FormatString))]
        public string FormatString { get { return GetValue<string>(SummaryUITypeEditor.FormatStringProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.FormatStringProperty, value); } }
        /// <summary>
        /// The getter uses GetValue&lt;bool&gt;, so reading the property yields a bool and never
        /// null, even when no value has been assigned.
        /// </summary>
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(IgnoreNullValues))]
        public bool IgnoreNullValues { get { return GetValue<bool>(SummaryUITypeEditor.IgnoreNullValuesProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.IgnoreNullValuesProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(SelectionModel))]
        public SelectionModel<IDiagramItem> SelectionModel { get { return GetValue<SelectionModel<IDiagramItem>>(SummaryUITypeEditor.SelectionModelProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.SelectionModelProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(SummaryFunction))]
        public SummaryFunc SummaryFunction { get { return GetValue<SummaryFunc>(SummaryUITypeEditor.SummaryFunctionProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.SummaryFunctionProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(SummaryRunning))]
        public SummaryRunning SummaryRunning { get { return GetValue<SummaryRunning>(SummaryUITypeEditor.SummaryRunningProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.SummaryRunningProperty, value); } }
        /// <summary>
        /// PreviewData is typed as ObservableCollection&lt;object&gt; and PreviewResult as plain
        /// object, so neither wrapper restricts the element or result type it forwards.
        /// </summary>
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(PreviewData))]
        public ObservableCollection<object> PreviewData { get { return GetValue<ObservableCollection<object>>(SummaryUITypeEditor.PreviewDataProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.PreviewDataProperty, value); } }
        [DXTypedStyleDescription(typeof(SummaryUITypeEditor), nameof(PreviewResult))]
        public object PreviewResult { get { return GetValue<object>(SummaryUITypeEditor.PreviewResultProperty, typeof(SummaryUITypeEditor)); } set { SetValue(SummaryUITypeEditor.PreviewResultProperty, value); } }
    }
}
