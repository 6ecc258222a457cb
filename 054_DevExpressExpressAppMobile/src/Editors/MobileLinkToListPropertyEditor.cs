/*
 * Renders a collection property as a full-width button inside a stack panel when the list's
 * element type is persistent, and as an empty label otherwise. While the client application is
 * being built, the button is disabled through a calculated client-model field derived from a null
 * check on the current object's property. Its click script navigates to a popup window that the
 * base class builds around the nested list view, passing a data source URL and the escaped
 * caption. Both Setup overloads must run before control creation, because the application and
 * client-model manager are used there.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileLinkToListPropertyEditor : ListPropertyEditor, IComplexViewItem, IClientModelAware, ISupportLocalizationCustomization, IPopupWindowShowActionEditor {
        private MobileApplication application;
        private ClientModelManager clientModelManager;
        public MobileLinkToListPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        /// <summary>
        /// The frame for the nested list view is a popup window; the null argument and the two
        /// flags go to the window manager unchanged.
        /// </summary>
        protected override Frame CreateFrame(ListView listView) {
            return application.WindowManager.CreateWindow(
                TemplateContext.PopupWindow, null, true, false, listView);
        }
        protected override object CreateControlCore() {
            if (MemberInfo.ListElementTypeInfo.IsPersistent) {
                // The caption passes through CustomizeLocalizedValue so subscribers can replace
                // the button text before it is assigned.
                LocalizeModelValueEventArgs e = new LocalizeModelValueEventArgs("Caption", Caption, this.Model as ModelNode);
                OnCustomizeLocalizedValue(e);
                Button button = new Button { Text = e.LocalizedValue, Icon = "edit" };
                button.AddStyle("width", "100%");
                button.AddStyle("height", "36px");
                button.AddStyle("margin", "0px");
                // The disabled binding and the click script are built only while the client
                // application is being created; otherwise the button keeps just its text, icon and
                // styles.
                if(application.ClientApplicationCreating) { 
                    // The field name is the property's client identifier followed by "_Disabled".
                    CalculatedField nullValuesCalculatedField = clientModelManager.RegisterProperty(PropertyName.ToClientIdentifier() + "_Disabled");
                    // The getter is the negated result of the model's null check on
                    // CurrentObject.<property>.
                    nullValuesCalculatedField.Getter = String.Format("return !({0})", clientModelManager.BindToModelCheckForNull("CurrentObject." + PropertyName));
                    button.Disabled = clientModelManager.BindToModel(nullValuesCalculatedField.Name);
                    // The base call is made for its side effect of creating Frame through
                    // CreateFrame; the next line reads that frame and the return value is
                    // discarded.
                    base.CreateControlCore();
                    MobileWindow window = (MobileWindow)Frame;
                    PropertyCollectionSource collectionSource = (PropertyCollectionSource)((ListView)window.View).CollectionSource;
                    string dataSourceUrl = MobileListEditorsHelper.CalculatePropertyDataSourceUrl(collectionSource,
                        clientModelManager, "CurrentObject");
                    // Backslashes are doubled before apostrophes are escaped, so a caption a'b
                    // becomes a\'b; reversing the order would double the backslash just added. A
                    // null caption becomes empty, and doubled braces yield literal braces in the
                    // script.
                    button.OnClick = string.Format("DevExpress.ExpressApp.Mobile.navigateToView({{ viewId: '{0}', dataSourceUrl: {1}, listViewCaption: '{2}', actionId: '{3}', actionParameter: null, $model:$model, $global:$global, $functions:$functions }});",
                        window.Id, dataSourceUrl, (e.LocalizedValue ?? "").Replace("\\", "\\\\").Replace("'", "\\'"), ActionId);
                }
                StackPanel panel = new StackPanel();
                panel.Components = new List<Component>() { button };
                panel.AddStyle("width", "100%");
                return panel;
            }
            return new Label();
        }
        public void Setup(IObjectSpace objectSpace, XafApplication application) {
            base.Setup(objectSpace, application);
            // The cast requires a MobileApplication; any other XafApplication throws
            // InvalidCastException.
            this.application = (MobileApplication)application;
        }
        public void Setup(ClientModelManager clientModelManager) {
            this.clientModelManager = clientModelManager;
        }
        public ClientModelManager ClientModelManager {
            get { return clientModelManager; }
        }
        public Dictionary<string, object> Control {
            get { return (Dictionary<string, object>)base.Control; }
        }
        public void ShowPopupWindow()
        {
            // ShowPopupWindow may run before CreateControlCore, so the frame is created here only
            // when it is still missing.
            if (Frame == null)
            {
                base.CreateControlCore();
            }
            application.ShowViewStrategy.ShowWindow((MobileWindow)Frame);
        }
        public string ActionId {
            // The property name doubles as the action id sent in the click script.
            get { return PropertyName; }
        }
        protected override ListView CreateListView() {
            return base.CreateListView();
        }
        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
        protected virtual void OnCustomizeLocalizedValue(LocalizeValueEventArgs args) {
            if (CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
