/*
 * Edits a reference property on the mobile client with a full-screen Lookup component whose items
 * come from the lookup list view's collection source. The displayed member is chosen from the
 * helper's persistent display member, then the model's LookupProperty, then the type's key member.
 * For persistent member types, a data source backed by a lookup data store is created under an id
 * built from the property name, filtered by the collection source's criteria, sorted by the lookup
 * list view model, and bound to the lookup. Reading the edit value reloads the collection source
 * for the current object.
 */
using System;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Mobile.SystemModule;

namespace DevExpress.ExpressApp.Mobile.Editors
{
    public class MobileLookupPropertyEditor : MobileObjectPropertyEditorBase, IComplexViewItem {
        private string sourceId;
        private CollectionSourceBase collectionSource;
        public MobileLookupPropertyEditor(Type objectType, IModelMemberViewItem model) : base(objectType, model) { }
        protected override string GetDisplayMember() {
            // Fallback example: when the display member is not persistent and LookupProperty is
            // empty, the key member's name is used, and null is returned when the type has no key.
            if (Helper.DisplayMember != null && Helper.DisplayMember.IsPersistent) {
                return Helper.DisplayMember.Name;
            }
            if (!String.IsNullOrEmpty(Model.LookupProperty)) {
                return Model.LookupProperty;
            }
            IMemberInfo keyMember = MemberInfo.MemberTypeInfo.KeyMember;
            if (keyMember != null) {
                return keyMember.Name;
            }
            return null;
        }       
        private string UpdateFilterProperty()
        {
            Helper.ReloadCollectionSource(collectionSource, CurrentObject);
            // With no criteria the method returns null, so the data source gets no filter.
            if (collectionSource.Criteria.Count > 0)
            {
                // All criteria are combined into one and bound to the client data source
                // identified by sourceId.
                CriteriaOperator filterCriteria = MobileFilterController.CombineCriteria(collectionSource.Criteria.Values.ToArray());
                return MobileFilterController.BindToCriteria(filterCriteria, sourceId, clientModelManager, collectionSource.ObjectTypeInfo.Type);
            }
            return null;
        }
        protected override Component CreateEditModeControlCore() {
            ListView listView;
            // Without a current object, an empty list view for the editor's object type is used.
            if (View.CurrentObject != null) {
                listView = Helper.CreateListView(View.CurrentObject);
            }
            else {
                listView = Helper.CreateEmptyListView(ObjectTypeInfo.Type);
            }
            // Kept in a field because UpdateFilterProperty reads it later.
            collectionSource = listView.CollectionSource;
            string displayExpressionProperty = GetDisplayMember();
            Lookup lookup = new Lookup() { 
                DisplayExpression = displayExpressionProperty,
                ValueExpression = "this",
                FullScreen = true,
                PullRefreshEnabled = true,
                ShowClearButton = true,
                SearchEnabled = IsStringProperty(displayExpressionProperty)
            };
            ViewModelManager viewModelManager = (ViewModelManager)ClientModelManager;
            if(MemberInfo.MemberTypeInfo.IsPersistent) {
                string dataSourceUrl = null;
                // A data source URL is computed only for a PropertyCollectionSource; otherwise
                // null is passed on.
                if(collectionSource is PropertyCollectionSource) {
                    dataSourceUrl = MobileListEditorsHelper.CalculatePropertyDataSourceUrl((PropertyCollectionSource)collectionSource,
                        viewModelManager, "CurrentObject");

                }
                // sourceId must be set before UpdateFilterProperty runs, because the criteria are
                // bound to it.
                sourceId = PropertyName.ToClientIdentifier() + "DataSource";
                DataSource modelDataSource = MobileListEditorsHelper.CreateDataSourceWithLookupDataStore(
                    collectionSource, sourceId, Application, viewModelManager, dataSourceUrl);
                modelDataSource.Filter = UpdateFilterProperty();
                // The property name is passed on only when the store is a LookupDataStore.
                if(modelDataSource.Store is LookupDataStore) {
                    ((LookupDataStore)modelDataSource.Store).PropertyName = PropertyName;
                }
                MobileListEditorsHelper.AssignSort(modelDataSource, Helper.LookupListViewModel);
                lookup.DataSource = viewModelManager.BindToDataSource(modelDataSource.Id);
            }
            return lookup;
        }
        protected override void ReadEditModeValueCore()
        {
            base.ReadEditModeValueCore();
            // The returned filter is discarded here; the call reloads the collection source for
            // the newly read object.
            UpdateFilterProperty();
        }
        private bool IsStringProperty(string displayProperty) {
            IMemberInfo member = MemberInfo.MemberTypeInfo.FindMember(displayProperty);
            // An unknown member counts as non-string, which turns search off.
            if(member == null) {
                return false;
            }
            return member.MemberType.Equals(typeof(String));
        }
        protected override ObjectEditorHelperBase CreateHelper() {
            return new MobileLookupEditorHelper(Application, ObjectSpace, MemberInfo.MemberTypeInfo, Model);
        }
        public LookupEditorHelper Helper {
            get { return (LookupEditorHelper)helper; }
        }
    }
}
