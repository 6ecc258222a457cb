/*
 * Forces every mobile lookup editor into the all-items-with-search mode, whatever lookup mode the
 * model specifies.
 */
using DevExpress.Data;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.DataService.Odata;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata.Helpers;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class MobileLookupEditorHelper : LookupEditorHelper {
        public MobileLookupEditorHelper(XafApplication application, IObjectSpace objectSpace, ITypeInfo lookupObjectTypeInfo,
            IModelMemberViewItem viewItemModel) : base(application, objectSpace, lookupObjectTypeInfo, viewItemModel) {
            // The model value is left untouched; only the helper's own EditorMode is overridden.
            // When the model already asks for AllItemsWithSearch, nothing is assigned.
            if (Model.LookupEditorMode != Persistent.Base.LookupEditorMode.AllItemsWithSearch) {
                EditorMode = Persistent.Base.LookupEditorMode.AllItemsWithSearch;
            }
        }
    }
}
