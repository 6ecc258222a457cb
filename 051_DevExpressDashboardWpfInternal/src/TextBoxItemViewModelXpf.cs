/*
 * Shows a rich-text item whose document variables are filled from the item's data. After each
 * load, the display text of every measure is stored under its measure ID, and then the item's
 * Base64 RTF is decoded into Rtf. The rich-edit control asks for variable values through
 * OnCalculateDocumentVariable, and OnTextBoxLoaded updates the document fields so those values are
 * pulled in. Mouse events are passed on to the base raise methods without data point info.
 */
using System;
using System.Text;
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using DevExpress.Xpf.Grid;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.RichEdit;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.API.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;

namespace DevExpress.DashboardWpf.Internal
{
    public class TextBoxItemViewModelXpf : BaseDashboardItemViewModelXpf
    {
        readonly Dictionary<string, string> docVariableValues = new Dictionary<string, string>();
        MultiDimensionalData dataSource;
        public override DashboardItemType ItemType
        {
            get { return DashboardItemType.TextBox; }
        }
        public virtual bool ReadOnly { get; set; }
        public virtual string Rtf { get; set; }

        public TextBoxItemViewModelXpf(object parent, string itemName)
            : base(parent, itemName)
        {
            ReadOnly = true;
        }
        public override DashboardLayoutItem CreateLayoutItem()
        {
            return new TextBoxDashboardLayoutItem();
        }
        private TextBoxDashboardItemViewModel ViewModel
        {
            get { return (TextBoxDashboardItemViewModel)ItemViewModel; }
        }

        /// <summary>
        /// Before the first load, dataSource is null and the event is left unhandled. Once data
        /// exists, the event is marked handled even for a variable name with no stored measure, and
        /// args.Value then stays as it was.
        /// </summary>
        public void OnCalculateDocumentVariable(CalculateDocumentVariableEventArgs args)
        {
            if (dataSource != null)
            {
                string value;
                if (docVariableValues.TryGetValue(args.VariableName, out value))
                    args.Value = value;
                args.Handled = true;
            }
        }
        public void OnTextBoxLoaded(EventToCommandEventArgs args)
        {
            RichEditControl control = (RichEditControl)args.Sender;
            control.Document.Fields.Update();
        }
        protected override DashboardItemDataInfo LoadDataCore(XpfItemState state)
        {
            return XpfDataService.GetDashboardItemData(state);
        }
        /// <summary>
        /// The variables are refreshed before Rtf is assigned. Rtf is set to null first, so its
        /// value changes even when the decoded text equals the previous text.
        /// </summary>
        protected override void OnDataLoaded(DashboardItemDataInfo result)
        {
            Rtf = null;
            dataSource = result.MDData;
            UpdateDocVariables(dataSource);
            byte[] rtfData = Convert.FromBase64String(ViewModel.Base64Rtf);
            // ASCII decoding turns any byte above 127 into '?', so only 7-bit RTF survives
            // unchanged.
            ASCIIEncoding enc = new ASCIIEncoding();
            Rtf = enc.GetString(rtfData);
        }
        void UpdateDocVariables(MultiDimensionalData data)
        {
            if (data != null)
            {
                // The dictionary is cleared only when new data arrives. Add throws if two measures
                // share an ID.
                docVariableValues.Clear();
                MeasureDescriptorCollection values = data.GetMeasures();
                foreach (MeasureDescriptor md in values)
                {
                    MeasureValue currentMeasure = data.GetValue(md);
                    docVariableValues.Add(md.ID, currentMeasure.DisplayText);
                }
            }
        }
        public override IList<string> GetPdfProperties()
        {
            return PdfPropertiesContainer.ExportToPdfTextBoxOptions;
        }
        public void OnMouseUp(EventToCommandEventArgs args)
        {
            RaiseMouseUp();
        }
        public void OnMouseDown(EventToCommandEventArgs args)
        {
            RaiseMouseDown();
        }
        public void OnMouseDoubleClick(EventToCommandEventArgs args)
        {
            RaiseMouseDoubleClick();
        }
        public void OnMouseMove(EventToCommandEventArgs args)
        {
            RaiseMouseMove();
        }
    }
}
