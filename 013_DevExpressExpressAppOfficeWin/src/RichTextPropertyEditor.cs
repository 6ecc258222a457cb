/*
 * A property editor that shows a string or byte array property in a RichEditControl. The
 * constructor fixes the document format and an IValueStorage from the property type and model
 * settings. CreateControlCore builds the control inside a RichEditorContainer, OnControlCreated
 * loads the value, and the storage converts in both directions for ReadValueCore and
 * GetControlValueCore. Control events push edits back only while the control is modified and
 * editing is allowed. The same document format feeds the repository item used for in-place grid
 * editing.
 */
namespace DevExpress.ExpressApp.Office.Win {
    using System;
    using System.Drawing;
    using System.Reflection;
    using System.Text;
    using System.Windows.Forms;
    using DevExpress.ExpressApp.Win.SystemModule;
    using DevExpress.ExpressApp.Editors;
    using DevExpress.ExpressApp.Model;
    using DevExpress.XtraBars.Docking2010.Customization;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraRichEdit;
    using DevExpress.XtraRichEdit.Export;
    using DevExpress.XtraRichEdit.Export.Html;
    using DevExpress.ExpressApp.Win.Editors;
    using DevExpress.ExpressApp.SystemModule;
    using DevExpress.ExpressApp;
    using DevExpress.ExpressApp.Win;
    using DevExpress.Utils.Menu;
    using System.ComponentModel;
    using DevExpress.ExpressApp.Utils;
    using DevExpress.XtraBars.Ribbon;
    using DevExpress.XtraRichEdit.UI;

    public class RichTextPropertyEditor : PropertyEditor, IRichTextPropertyEditor, IInplaceEditSupport {
        /// <summary>
        /// Null until MenuManagerType is first read, which then resolves and caches it; a value
        /// assigned through the setter replaces the cached one.
        /// </summary>
        private MenuManagerType? menuManagerType;
        private DocumentFormat documentFormat;
        /// <summary>
        /// Holds the container made in CreateRichEditControlCore; CreateControlCore returns this
        /// container rather than the RichEditControl itself.
        /// </summary>
        private RichEditorContainer richEditorContainer;

        /// <summary>
        /// Mutable static flag set combining the File, Home, Insert, TableDesign and TableLayout
        /// toolbars.
        /// </summary>
        public static RichEditToolbarType DefaultRichEditToolbarType = RichEditToolbarType.File | RichEditToolbarType.Home | RichEditToolbarType.Insert | RichEditToolbarType.TableDesign | RichEditToolbarType.TableLayout;
        /// <summary>
        /// Assigned during CreateControlCore and null before that, which GetControlValueCore,
        /// OnAllowEditChanged and BreakLinksToControl check for.
        /// </summary>
        public RichEditControl RichEditControl { get; set; }

        /// <summary>
        /// Format and storage are chosen here, before any control exists, so a property type with
        /// no matching storage fails at construction.
        /// </summary>
        public RichTextPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) {
            InitDocumentFormat();
        }
        public MenuManagerType MenuManagerType {
            get {
                if (!menuManagerType.HasValue) {
                    menuManagerType = InitializeMenuManagerType();
                }
                return menuManagerType.Value;
            }
            set {
                menuManagerType = value;
            }
        }
        public IValueStorage ValueStorage { get; set; }

        /// <summary>
        /// Maps the stored model value to a concrete manager; for example, Default with a Ribbon
        /// form style gives Ribbon, and Default with any other form style gives Bars.
        /// </summary>
        private MenuManagerType InitializeMenuManagerType() {
            DefaultMenuManagerType defaultMenuManagerType = GetMenuManagerType();
            switch (defaultMenuManagerType) {
                case DefaultMenuManagerType.Default:
                    // Requires the application options node to implement IModelOptionsWin,
                    // otherwise the cast throws.
                    return ((IModelOptionsWin)Model.Application.Options).FormStyle == RibbonFormStyle.Ribbon
                        ? MenuManagerType.Ribbon : MenuManagerType.Bars;
                case DefaultMenuManagerType.Bars:
                    return MenuManagerType.Bars;
                case DefaultMenuManagerType.None:
                    return MenuManagerType.None;
                default: throw new InvalidOperationException();
            }
        }
        /// <summary>
        /// String members use the model's DocumentStorageFormat, falling back to Rtf when the
        /// member node lacks IModelRichTextFormatSettings; byte[] members always use OpenXml. The
        /// chosen documentFormat is reused later for the repository item.
        /// </summary>
        private void InitDocumentFormat() {
            if (MemberInfo.MemberType == typeof(string)) {
                IModelRichTextFormatSettings richTextSettings = Model.ModelMember as IModelRichTextFormatSettings;
                DocumentStorageFormat documentStorageFormat = richTextSettings != null ? richTextSettings.DocumentStorageFormat : DocumentStorageFormat.Rtf;
                switch (documentStorageFormat) {
                    case DocumentStorageFormat.Rtf:
                        documentFormat = DocumentFormat.Rtf;
                        ValueStorage = new RtfValueStorage();
                        break;
                    case DocumentStorageFormat.Html:
                        documentFormat = DocumentFormat.Html;
                        ValueStorage = new HtmlValueStorage();
                        break;
                    default:
                        throw new NotSupportedException();
                }
                return;
            }
            if (MemberInfo.MemberType == typeof(byte[])) {
                documentFormat = DocumentFormat.OpenXml;
                ValueStorage = new OpenXmlValueStorage();
                return;
            }
            // Any member type other than string or byte[] is rejected.
            throw new NotSupportedException();
        }
        /// <summary>
        /// Reads MenuManagerType from the editor's own model when it implements
        /// IModelRichTextPropertyEditorSettings, and returns Default otherwise.
        /// </summary>
        private DefaultMenuManagerType GetMenuManagerType() {
            DefaultMenuManagerType defaultMenuManagerType = DefaultMenuManagerType.Default;
            var richTextSettings = Model as IModelRichTextPropertyEditorSettings;
            if (richTextSettings != null) {
                defaultMenuManagerType = richTextSettings.MenuManagerType;
            }
            return defaultMenuManagerType;
        }
        private void CreateRichEditControl() {
            RichEditControl = CreateRichEditControlCore();
        }
        /// <summary>
        /// Virtual so subclasses can supply their own control. An override that skips the base call
        /// must still set richEditorContainer, because CreateControlCore docks and returns it.
        /// </summary>
        protected virtual RichEditControl CreateRichEditControlCore() {
            var rec = new RichEditControl();
            rec.Location = new System.Drawing.Point(0, 641);
            // These four handlers are detached again in BreakLinksToControl, so any handler added
            // here needs a matching removal there.
            rec.OpenXmlBytesChanged += RichEditControl_OpenXmlBytesChanged;
            rec.ModifiedChanged += RichEditControl_ModifiedChanged;
            rec.Validating += RichEditControl_Validating;
            rec.BeforeExport += RichEditControl_BeforeExport;
            rec.Dock = DockStyle.Fill;
            rec.ActiveViewType = RichEditViewType.Simple;
            // The initial read-only state comes from AllowEdit; OnAllowEditChanged keeps it in
            // step afterwards.
            rec.ReadOnly = !AllowEdit;
            // HTML export embeds images and writes CSS inline; RichEditControl_BeforeExport copies
            // both settings onto each HTML exporter's options.
            rec.Options.Export.Html.EmbedImages = true;
            rec.Options.Export.Html.CssPropertiesExportType = CssPropertiesExportType.Inline;
            richEditorContainer = new RichEditorContainer(rec);
            SVGIconsRemover.AttachRemover(rec);
            return rec;
        }
        protected override void OnValueStoring(object newValue) {
        }
        protected override void OnAllowEditChanged() {
            base.OnAllowEditChanged();
            if (RichEditControl != null) {
                RichEditControl.ReadOnly = !AllowEdit;
            }
        }
        /// <summary>
        /// Options for non-HTML exports fail the cast and are left untouched.
        /// </summary>
        private void RichEditControl_BeforeExport(object sender, BeforeExportEventArgs e) {
            HtmlDocumentExporterOptions exporterOptions = e.Options as HtmlDocumentExporterOptions;
            if (exporterOptions != null) {
                exporterOptions.CssPropertiesExportType = RichEditControl.Options.Export.Html.CssPropertiesExportType;
                exporterOptions.EmbedImages = RichEditControl.Options.Export.Html.EmbedImages;
            }
        }
        /// <summary>
        /// Commits the document to the property on validation, then clears Modified so a later
        /// validation writes again only after a new edit.
        /// </summary>
        private void RichEditControl_Validating(object sender, EventArgs e) {
            if (RichEditControl.Modified && AllowEdit) {
                WriteValueCore();
                RichEditControl.Modified = false;
            }
        }
        /// <summary>
        /// Both change events raise OnControlValueChanged only for modified content while editing
        /// is allowed, so changes made while read-only are not reported.
        /// </summary>
        private void RichEditControl_OpenXmlBytesChanged(object sender, EventArgs e) {
            if (RichEditControl.Modified && AllowEdit) {
                OnControlValueChanged();
            }
        }
        private void RichEditControl_ModifiedChanged(object sender, EventArgs e) {
            if (RichEditControl.Modified && AllowEdit) {
                OnControlValueChanged();
            }
        }
        /// <summary>
        /// The view hosts the container, not the RichEditControl directly.
        /// </summary>
        protected override object CreateControlCore() {
            CreateRichEditControl();
            richEditorContainer.Dock = DockStyle.Fill;
            return richEditorContainer;
        }
        protected override void ReadValueCore() {
            // Adds a NullCheck entry to AllowEdit that is false when there is no current object,
            // so the editor is not editable without one.
            AllowEdit.SetItemValue("NullCheck", CurrentObject != null);
            ValueStorage.SetValue(RichEditControl, PropertyValue);
            // Scrolls back to the top after loading so a newly loaded value is not shown at the
            // previous scroll position.
            RichEditControl.VerticalScrollValue = 0;
        }
        /// <summary>
        /// Returns null before the control exists; otherwise the storage reads the document in the
        /// format chosen at construction.
        /// </summary>
        protected override object GetControlValueCore() {
            object result = null;
            if (RichEditControl != null) {
                result = ValueStorage.GetValue(RichEditControl);
            }
            return result;
        }
        /// <summary>
        /// Loads the current property value as soon as the control exists.
        /// </summary>
        protected override void OnControlCreated() {
            base.OnControlCreated();
            ReadValue();
        }
        /// <summary>
        /// Unhooks the handlers added in CreateRichEditControlCore; the RichEditControl reference
        /// itself is kept.
        /// </summary>
        public override void BreakLinksToControl(bool unwireEventsOnly) {
            base.BreakLinksToControl(unwireEventsOnly);
            if (RichEditControl != null) {
                RichEditControl.OpenXmlBytesChanged -= RichEditControl_OpenXmlBytesChanged;
                RichEditControl.ModifiedChanged -= RichEditControl_ModifiedChanged;
                RichEditControl.Validating -= RichEditControl_Validating;
                RichEditControl.BeforeExport -= RichEditControl_BeforeExport;
            }
        }
        /// <summary>
        /// Builds the grid in-place editor with UTF-8 encoding, CustomHeight taken from the column
        /// model when it is an IModelRichTextColumn, and this editor's document format. For
        /// example, a byte[] member yields an OpenXml repository item.
        /// </summary>
        RepositoryItem IInplaceEditSupport.CreateRepositoryItem() {
            RepositoryItemRichTextEdit repositoryItem = new RepositoryItemRichTextEdit();
            repositoryItem.Encoding = Encoding.UTF8;
            IModelRichTextColumn richTextModelColumnn = Model as IModelRichTextColumn;
            if (richTextModelColumnn != null) {
                repositoryItem.CustomHeight = richTextModelColumnn.CustomHeight;
            }
            repositoryItem.DocumentFormat = this.documentFormat;
            return repositoryItem;
        }
    }

    /// <summary>
    /// Hidden from the toolbox and designers; wraps one RichEditControl so the property editor can
    /// return it as a container control.
    /// </summary>
    [ToolboxItem(false), EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
    public class RichEditorContainer : XtraUserControl {
        public RichEditControl RichEditControl { get; private set; }
        public RichEditorContainer(RichEditControl control) {
            Controls.Add(control);
            RichEditControl = control;
        }
    }
}
