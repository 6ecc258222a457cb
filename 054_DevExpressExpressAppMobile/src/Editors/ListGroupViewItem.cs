/*
 * Shows the group header of a grouped mobile list view by hosting a property editor for the list's
 * group column. Setup with an object space and application must run first: it finds the column
 * whose GroupIndex is 0, creates the editor for it and forwards that editor's localization event
 * through this item's own CustomizeLocalizedValue. Setup with a client model manager then passes
 * the manager on to that editor, so it has to follow editor creation to reach it.
 * CreateControlCore builds the editor's control and bolds it.
 */
using System;
using System.Linq;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Model;
using MobileModel = DevExpress.ExpressApp.Mobile.MobileModel;
using Platform = System.Globalization;
using PlatformPortable = System.ComponentModel; 
using DevExpress.ExpressApp.Mobile.Localization;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class ListGroupViewItem : ViewItem, IClientModelAware, IComplexViewItem, Localization.ISupportLocalizationCustomization {
        private IModelListView model;
        private MobilePropertyEditor groupComponentPropertyEditor;
        private ClientModelManager clientModelManager;

        public ListGroupViewItem(IModelListView model, Type objectType)
            : base(objectType, "ListGroupViewItem") {
            this.model = model;
        }

        /// <summary>
        /// Relies on Setup having created the editor; when there is no group column the field stays
        /// null and this call throws.
        /// </summary>
        protected override object CreateControlCore() {
            groupComponentPropertyEditor.CreateControl();
            var groupControl = groupComponentPropertyEditor.Control as MobileModel.Component;
            if(groupControl != null) {
                groupControl.AddStyle("fontWeight", "bold");
            }
            return groupComponentPropertyEditor.Control;
        }

        public void Setup(ClientModelManager clientModelManager) {
            this.clientModelManager = clientModelManager;
            if(groupComponentPropertyEditor is IClientModelAware) {
                ((IClientModelAware)groupComponentPropertyEditor).Setup(clientModelManager);
            }
        }

        public void Setup(IObjectSpace objectSpace, XafApplication application) {
            if(GroupColumn != null) {
                // The cast throws InvalidCastException if the factory returns an editor that is
                // not a MobilePropertyEditor.
                groupComponentPropertyEditor = (MobilePropertyEditor)application.EditorFactory.CreateDetailViewEditor(false, GroupColumn, ObjectType, application, objectSpace);
                if(groupComponentPropertyEditor is  ISupportLocalizationCustomization) {
                    ((ISupportLocalizationCustomization)groupComponentPropertyEditor).CustomizeLocalizedValue += ListGroupViewItem_CustomizeLocalization;
                }
            }
        }

        private void ListGroupViewItem_CustomizeLocalization(object sender, LocalizeValueEventArgs e) {
            OnCustomizeLocalization(e);
        }

        protected internal MobilePropertyEditor GroupComponentPropertyEditor { get { return groupComponentPropertyEditor; } }
        /// <summary>
        /// Evaluated again on each access; returns null when no column has GroupIndex 0, and the
        /// first such column if several do.
        /// </summary>
        public IModelColumn GroupColumn { get { return model.Columns.Where(col => col.GroupIndex == 0).FirstOrDefault(); } }
        public string GroupBy { get { return GroupColumn == null ? null : GroupColumn.FieldName; } }
        public ClientModelManager ClientModelManager {
            get { return clientModelManager; }
        }

        public event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;

        protected virtual void OnCustomizeLocalization(LocalizeValueEventArgs args) {
            if(CustomizeLocalizedValue != null) {
                CustomizeLocalizedValue(this, args);
            }
        }
    }
}
