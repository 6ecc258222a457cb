/*
 * Edits a reference-typed member on the mobile client through a button that opens a detail view of
 * the referenced object. While the client application is being generated,
 * CreateEditModeControlCore creates the popup window in advance and wires the button's click to
 * client-side navigation into it. On the server, GetControlValueCore shows the same popup,
 * restores the posted view model into it, commits the popup's object space and returns the saved
 * object fetched into this editor's object space. Both paths obtain their view parameters from
 * CreateShowViewParameters, whose handler supplies a detail view in edit mode.
 */
using System;
using System.Collections.Generic;
using System.Web;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.Templates;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileObjectPropertyEditor : MobileObjectPropertyEditorBase, ISupportLocalizationCustomization, IPopupWindowShowActionEditor {
        public MobileObjectPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        protected override string GetDisplayMember() {
            if(Helper.DisplayMember == null) {
                return string.Empty;
            }
            return Helper.DisplayMember.Name;
        }
        void showObjectAction_CustomizePopupWindowParams(Object sender, CustomizePopupWindowParamsEventArgs args) {
            // Uses the model's View id when one is set and an empty shortcut otherwise; the same
            // shortcut also feeds the context calculation below.
            string viewShortcut = Model.View != null ? Model.View.Id : "";
            DetailView detailView = ObjectEditorHelper.CreateDetailView((XafApplication)Application, ObjectSpace, PropertyValue, MemberInfo.MemberType, AllowEdit, viewShortcut);
            detailView.ViewEditMode = ViewEditMode.Edit;
            args.View = detailView;
            args.Context = Application.CalculateContext((TemplateContext)null, viewShortcut);
        }
        protected override object GetControlValueCore() {
            // Proceeds only when the member's owner instance exists on the current object;
            // otherwise null is returned and no popup is shown.
            if(MemberInfo.GetOwnerInstance(CurrentObject) != null) {
                ShowPopupWindow();
                // Takes the window that is active after ShowPopupWindow; its controls are created
                // before any view model state is restored into it.
                MobileWindow window = Application.ShowViewStrategy.CurrentActiveWindow;
                window.CreateControls();
                Dictionary<string, object> viewModel = new Dictionary<string, object>();
                // The posted value is placed under the CurrentObject key for the template to
                // restore; the as-cast yields null when the value is not a dictionary.
                IDictionary<string, object> newObject = GetViewModelControlValue() as IDictionary<string, object>;
                viewModel.Add("CurrentObject", newObject);
                ((MobileWindowTemplate)window.Template).RestoreViewModelState(viewModel);
                // Changes are committed in the popup's own object space before the window is
                // removed, and GetObject then re-reads the saved object in this editor's object
                // space.
                window.View.ObjectSpace.CommitChanges();
                Application.ShowViewStrategy.Windows.Remove(window);
                return ObjectSpace.GetObject(window.View.CurrentObject);
            }
            return null;
        }
        protected override Component CreateEditModeControlCore() {
            // The button caption is the editor caption after localization subscribers have had a
            // chance to replace it.
            LocalizeModelValueEventArgs locArgs = new LocalizeModelValueEventArgs("Caption", this.Caption, Model as ModelNode);
            OnCustomizeLocalizedValue(locArgs);
            Button button = new Button() { Text = locArgs.LocalizedValue };
            button.AddStyle("width", "100%");
            // The popup window and the client wiring are created only while the client application
            // is being generated; otherwise a plain button is returned.
            if(Application.ClientApplicationCreating) {
                ShowViewParameters showViewParameters = CreateShowViewParameters();
                MobileWindow window = Application.WindowManager.CreateWindow(showViewParameters);
                ((Parameter)window.ViewModelManager.Properties["CurrentObjectEdit"]).Shared = new SharedConfig() { Editable = true };
                window.ViewModelManager.Properties["CurrentObject"].Observables = null;
                CalculatedField disabledProp = clientModelManager.RegisterProperty(PropertyName.ToClientIdentifier() + "_Disabled");
                // The button is disabled while the referenced value is falsy, e.g. null, through
                // the calculated _Disabled property.
                disabledProp.Getter = "return " + "!(" + BindToCurrentObjectPropertyCheckForNull() + ")";
                button.Disabled = clientModelManager.BindToModel(disabledProp.Name);
                // The click navigates to the pre-created window, passing the current property
                // value as currentObjectEdit and the property name as actionId, together with the
                // model, global and function scopes.
                button.OnClick = string.Format("DevExpress.ExpressApp.Mobile.navigateToView({{ viewId: '{0}', currentObjectEdit: {1}, actionId: '{2}', actionParameter: null, includeRootViewModel: true, $model:$model, $global:$global, $functions:$functions }});",
                    window.Id, BindToCurrentObjectPropertyCheckForNull(), ActionId);
            }
            return button;
        }
        ShowViewParameters CreateShowViewParameters() {
            // Each call makes a new PopupWindowShowAction with the id ShowObject, whose popup view
            // is supplied by the handler above.
            PopupWindowShowAction popupAction = new PopupWindowShowAction(null, "ShowObject", string.Empty);
            popupAction.CustomizePopupWindowParams += new CustomizePopupWindowParamsEventHandler(showObjectAction_CustomizePopupWindowParams);
            return Application.WindowManager.CreatePopupActionShowViewParameters(popupAction);
        }
        protected override ObjectEditorHelperBase CreateHelper() {
            return new ObjectEditorHelper(MemberInfo.MemberTypeInfo, Model);
        }
        public new ObjectEditorHelper Helper {
            get { return (ObjectEditorHelper)helper; }
        }
        public void ShowPopupWindow() {
            Application.ShowViewStrategy.ShowView(CreateShowViewParameters(), new ShowViewSource(null, null));
        }
        public string ActionId {
            get { return PropertyName; }
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
