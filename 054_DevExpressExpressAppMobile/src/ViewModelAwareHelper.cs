/*
 * Connects a composite view's items to a view model manager. Items implementing IClientModelAware
 * are set up directly, and the list editor of a list-editor item is set up too when it implements
 * IViewModelAware. Any other kind of view is ignored.
 */
using DevExpress.ExpressApp.Mobile;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Mobile {
    public class ViewModelAwareHelper {
        /// <summary>
        /// Does nothing for objects that are not IClientModelAware.
        /// </summary>
        public static void SetupViewItemModel(object windowDependent, ClientModelManager viewModelManager) {
            var clientModelAware = windowDependent as IClientModelAware;
            if(clientModelAware != null) {
                clientModelAware.Setup(viewModelManager);
            }
        }
        public static void Setup(View view, ViewModelManager viewModelManager) {
            var compositeView = view as CompositeView;
            if(compositeView != null) {
                foreach(ViewItem viewItem in compositeView.Items) {
                    SetupViewItemModel(viewItem, viewModelManager);
                    // Both setups can run for the same item, first on the item and then on its
                    // list editor.
                    if(viewItem is ListEditorViewItem && ((ListEditorViewItem)viewItem).ListEditor is IViewModelAware) {
                        ((IViewModelAware)((ListEditorViewItem)viewItem).ListEditor).Setup(viewModelManager);
                    }
                }
            }
        }
    }
}
