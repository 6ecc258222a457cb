/*
 * Shows a file-data property in mobile views as a read-only link, and adds a module that makes
 * this editor the one used for IFileData. When the module registers editors, it maps the
 * "FileDataPropertyEditor" alias and editor for IFileData to MobileFileDataPropertyEditor. When
 * the module is set up, it adds two Cordova plugins to the PhoneGap build. The editor registers a
 * client-side calculated field whose JavaScript getter builds the file URL. It binds the link to
 * that field and shows the file name as the link text.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;

using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Mobile.DataAccess;
using DevExpress.ExpressApp.Editors;
using DevExpress.Utils;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Mobile.Editors;
using DevExpress.ExpressApp.Mobile.Adapters;

namespace DevExpress.ExpressApp.FileAttachments.Mobile{
    /// <summary>
    /// Visualizes the IFileData object.
    /// </summary>
#pragma warning disable 618
    public class MobileFileDataPropertyEditor : MobilePropertyEditor {
#pragma warning restore 618
        public MobileFileDataPropertyEditor(Type objectType, IModelMemberViewItem model)
            : base(objectType, model) {
            // Editing is switched off under the "FileUploadNotSupported" key, so this editor never
            // lets the user change the file.
            this.AllowEdit.SetItemValue("FileUploadNotSupported", false);
        }
        protected override object CreateViewModeControlCore() {
            // View mode and edit mode use the same link component.
            return CreateEditModeControlCore();
        }
        protected override MobileModel.Component CreateEditModeControlCore() {
            string propertyFullName = BindToCurrentObjectPropertyCheckForNull();
            // The field's name is the property's client identifier with "Url" appended, and the
            // link below binds to that name.
            MobileModel.CalculatedField linkField = clientModelManager.RegisterProperty(PropertyName.ToClientIdentifier() + "Url");
            // Doubled braces are literal braces for string.Format. The getter returns null unless
            // the bound object has Content.__mediaresource. Inside Cordova it returns a
            // javascript: URL that calls openFileFromUrl with the media link, file name and
            // content type, each JSON-encoded and then URL-encoded. In a browser it returns the
            // edit_media URL itself.
            linkField.Getter =
                string.Format(
                @"if({0} && {0}.Content && {0}.Content.__mediaresource) {{ 
                                                    if(typeof window.cordova !== 'undefined' && !!window.cordova) {{
                                                        return 'javascript:DevExpress.ExpressApp.Mobile.openFileFromUrl(' + encodeURIComponent(JSON.stringify({0}.Content.__mediaresource.edit_media)) + ', ' + encodeURIComponent(JSON.stringify({0}.FileName)) + ', ' + encodeURIComponent(JSON.stringify({0}.Content.__mediaresource.content_type)) + ')';
                                                    }}
                                                    else {{
                                                        return {0}.Content.__mediaresource.edit_media; 
                                                    }}
                                                }}
                                                return null;", propertyFullName);
            MobileModel.LinkComponent linkComponent = new MobileModel.LinkComponent();
            // The link is bound to the calculated field, so its target is worked out on the client
            // each time the getter runs.
            linkComponent.Link = ClientModelManager.BindToModel(linkField.Name);
            return linkComponent;
        }
        protected override void ReadValueCore() {
            MobileModel.LinkComponent linkComponent = (MobileModel.LinkComponent)Control;
            // Text receives a binding path, not a value: the current object's property path
            // followed by ".FileName".
            linkComponent.Text = BindToCurrentObjectProperty() + ".FileName";
        }
        protected override object GetControlValueCore() {
            // Returning null means the editor writes nothing back to the object.
            return null;
        }
    }
    [ToolboxTabName("DX.18.1: XAF Modules")]
    [ToolboxBitmap(typeof(DevExpress.ExpressApp.FileAttachments.Mobile.FileAttachmentsMobileModule), "Resources.Toolbox_Module_FileAttachment_Mobile.ico")]
    [DXToolboxItem(true)]
    [ToolboxItemFilter("Xaf.Platform.Mobile")]
    [Description("Includes Property Editors and Controllers to attach, save, open and download files in Mobile applications. Works with the Business Class Library's file-related data types.")]    
    public class FileAttachmentsMobileModule : ModuleBase {
        protected override IEnumerable<Type> GetRegularTypes() {
            return null;
        }
        protected override IEnumerable<Type> GetDeclaredExportedTypes() {
            return Type.EmptyTypes;
        }
        protected override IEnumerable<Type> GetDeclaredControllerTypes() {
            return Type.EmptyTypes;
        }
        protected override void RegisterEditorDescriptors(EditorDescriptorsFactory editorDescriptorsFactory) {
            base.RegisterEditorDescriptors(editorDescriptorsFactory);
            editorDescriptorsFactory.RegisterPropertyEditorAlias("FileDataPropertyEditor", typeof(IFileData), true);
            editorDescriptorsFactory.RegisterPropertyEditor("FileDataPropertyEditor", typeof(IFileData), typeof(MobileFileDataPropertyEditor), true);
        }
        public override void Setup(XafApplication application) {
            base.Setup(application);
            // This cast throws if the module is used with an application that is not a
            // MobileApplication.
            MobileApplication mobileApplication = (MobileApplication)application;
            // Both plugins go into the PhoneGap configuration, because the Cordova branch of the
            // link getter only runs inside a native shell.
            mobileApplication.EnsurePhoneGapPlugin(@"<gap:plugin name=""cordova-plugin-file-opener2"" source=""npm"" />");
            mobileApplication.EnsurePhoneGapPlugin(@"<gap:plugin name=""cordova-plugin-file-transfer"" source=""npm"" />");
        }
    }
}
