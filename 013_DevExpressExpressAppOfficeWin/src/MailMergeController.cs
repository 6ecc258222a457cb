/*
 * Connects a detail view of an IRichTextMailMergeData object to the rich edit control of its
 * "Template" editor, so the template can be merged against objects of the data type the current
 * object names. Once the editor's control exists, Initialize swaps in the command factory service,
 * registers the image provider and builds the data source. Each rebuild sends the same list and
 * type info to the control's mail merge options, the factory service and the image provider.
 * Object spaces opened for the data are cached and disposed on deactivation.
 */
using System;
using System.Collections.Generic;
using DevExpress.XtraRichEdit;
using DevExpress.Office.Services;
using DevExpress.XtraRichEdit.Services;
using System.Collections;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Win.Editors;
using DevExpress.ExpressApp.Editors;

namespace DevExpress.ExpressApp.Office.Win {
    public class MailMergeController : ObjectViewController<DetailView, IRichTextMailMergeData> {
        RichTextPropertyEditor propertyEditor;
        MenuManagerController menuManagerController;
        IRichTextMailMergeData mailMergeData;
        XafRichEditCommandFactoryService xafRichEditCommandFactoryService;
        ImageStreamProvider imageStreamProvider;
        /// <summary>
        /// Object spaces opened by GetObjectSpace; they are reused across data source rebuilds and
        /// disposed in OnDeactivated.
        /// </summary>
        List<IObjectSpace> createdObjectSpaces = new List<IObjectSpace>();
        protected override void OnActivated() {
            base.OnActivated();
            menuManagerController = Frame.GetController<MenuManagerController>();
            if(menuManagerController != null) {
                menuManagerController.CustomizeRichEditToolbarType += new EventHandler<CustomizeRichEditToolbarTypeEventArgs>(PropertyEditor_CustomizeRichEditToolbarType);
            }
            mailMergeData = ViewCurrentObject;
            if(this.mailMergeData != null) {
                this.mailMergeData.DataTypeChanged += new EventHandler(ViewCurrentObject_DataTypeChanged);
            }
            View.CurrentObjectChanged += View_CurrentObjectChanged;
        }
        protected virtual void CustomizeInsertMergeField() {
            IRichEditCommandFactoryService oldService = this.propertyEditor.RichEditControl.GetService<IRichEditCommandFactoryService>();
            xafRichEditCommandFactoryService = new XafRichEditCommandFactoryService(this.propertyEditor.RichEditControl, oldService);
            this.propertyEditor.RichEditControl.ReplaceService<IRichEditCommandFactoryService>(xafRichEditCommandFactoryService);
            IUriStreamService uriStreamService = this.propertyEditor.RichEditControl.GetService<IUriStreamService>();
            this.imageStreamProvider = new ImageStreamProvider(this.propertyEditor.RichEditControl.Options.MailMerge);
            uriStreamService.RegisterProvider(this.imageStreamProvider);
        }
        protected virtual void OnCustomizeDataSource(CustomizeDataSourceEventArgs eventArgs) {
            if(CustomizeDataSource != null) {
                CustomizeDataSource(this, eventArgs);
            }
        }
        protected override void OnDeactivated() {
            if(menuManagerController != null) {
                menuManagerController.CustomizeRichEditToolbarType -= new EventHandler<CustomizeRichEditToolbarTypeEventArgs>(PropertyEditor_CustomizeRichEditToolbarType);
            }
            if(this.mailMergeData != null) {
                this.mailMergeData.DataTypeChanged -= ViewCurrentObject_DataTypeChanged;
            }
            View.CurrentObjectChanged -= View_CurrentObjectChanged;
            // Disposes every object space this controller created, then clears the list so a later
            // activation starts with none.
            foreach(IObjectSpace objectSpace in createdObjectSpaces) {
                objectSpace.Dispose();
            }
            createdObjectSpaces.Clear();
            menuManagerController = null;
            this.propertyEditor = null;
            this.mailMergeData = null;
            base.OnDeactivated();
        }
        protected override void OnViewControlsCreated() {
            base.OnViewControlsCreated();
            this.propertyEditor = View.FindItem("Template") as RichTextPropertyEditor;
            // If the control is not created yet, initialization waits for the editor's
            // ControlCreated event.
            if(this.propertyEditor.RichEditControl != null) {
                Initialize();
            } else {
                this.propertyEditor.ControlCreated += new EventHandler<EventArgs>(PropertyEditor_ControlCreated);
            }
        }
        void PropertyEditor_ControlCreated(object sender, EventArgs e) {
            Initialize();
        }
        void ViewCurrentObject_DataTypeChanged(object sender, EventArgs e) {
            SetDataSource();
        }
        /// <summary>
        /// Moves the DataTypeChanged subscription from the previous object to the new one and
        /// rebuilds the data source; when the new object is null, the old subscription is only
        /// removed.
        /// </summary>
        void View_CurrentObjectChanged(object sender, EventArgs e) {
            if(this.mailMergeData != null) {
                this.mailMergeData.DataTypeChanged -= ViewCurrentObject_DataTypeChanged;
            }
            if(ViewCurrentObject != null)
            {
                ViewCurrentObject.DataTypeChanged += ViewCurrentObject_DataTypeChanged;
                this.mailMergeData = ViewCurrentObject;
                SetDataSource();
            }
        }
        void PropertyEditor_CustomizeRichEditToolbarType(object sender, CustomizeRichEditToolbarTypeEventArgs e) {
            // Adds the MailMerge flag to whatever toolbar set is requested and leaves the other
            // flags as they are.
            e.RichEditToolbarType |= RichEditToolbarType.MailMerge;
        }
        void Initialize() {
            CustomizeInsertMergeField();
            SetDataSource();
        }
        void SetDataSource() {
            // Does nothing until the current object, the editor and its control all exist; it is
            // reached from Initialize and from data type or current object changes.
            if(ViewCurrentObject != null && propertyEditor != null && this.propertyEditor.RichEditControl != null) {
                IList dataSource = CreateDataSource();
                // The service and the image provider are created together in
                // CustomizeInsertMergeField, so this one check covers both.
                if(xafRichEditCommandFactoryService != null) {
                    ITypeInfo typeInfo = Application.TypesInfo.FindTypeInfo(ViewCurrentObject.DataType);
                    xafRichEditCommandFactoryService.TargetTypeInfo = typeInfo;
                    imageStreamProvider.TypeInfo = typeInfo;
                    imageStreamProvider.DataSource = dataSource;
                }
                propertyEditor.RichEditControl.Options.MailMerge.DataSource = dataSource;
            }
        }
        /// <summary>
        /// Returns null when there is no current object or it names no data type. A
        /// CustomizeDataSource handler that sets Handled supplies the list itself; otherwise the
        /// object space builds a collection of DataType capped at one object. Either way, the list
        /// is wrapped in a RichTextProxyCollection when the object space has type info.
        /// </summary>
        protected virtual IList CreateDataSource() {
            IList result = null;
            if(ViewCurrentObject != null && ViewCurrentObject.DataType != null) {
                IObjectSpace objectSpace = GetObjectSpace(ViewCurrentObject.DataType);
                CustomizeDataSourceEventArgs eventArgs = new CustomizeDataSourceEventArgs();
                eventArgs.DataType = ViewCurrentObject.DataType;
                eventArgs.ObjectSpace = objectSpace;
                OnCustomizeDataSource(eventArgs);
                if(eventArgs.Handled) {
                    result = eventArgs.DataSource;
                } else {
                    result = objectSpace.CreateCollection(ViewCurrentObject.DataType);
                    objectSpace.SetTopReturnedObjectsCount(result, 1);
                }
                if(objectSpace.TypesInfo != null) {
                    result = new RichTextProxyCollection(objectSpace, objectSpace.TypesInfo.FindTypeInfo(ViewCurrentObject.DataType), result);
                }
            }
            return result;
        }
        /// <summary>
        /// Reuses the first cached object space that knows objectType, so types known to one space
        /// share it; a new space is created and cached only when none matches.
        /// </summary>
        IObjectSpace GetObjectSpace(Type objectType) {
            Guard.ArgumentNotNull(objectType, "objectType");
            IObjectSpace result = null;
            foreach(IObjectSpace objectSpace in createdObjectSpaces) {
                if(objectSpace.IsKnownType(objectType)) {
                    result = objectSpace;
                    break;
                }
            }
            if(result == null) {
                result = Application.CreateObjectSpace(objectType);
                createdObjectSpaces.Add(result);
            }
            return result;
        }
        public event EventHandler<CustomizeDataSourceEventArgs> CustomizeDataSource;
    }
}
