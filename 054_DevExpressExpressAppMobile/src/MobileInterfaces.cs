/*
 * Small contracts and enums shared across the mobile layer: holders that expose the mobile
 * application, a resource path, a view-model dictionary and a list of object states, and setup
 * hooks that hand a client-model or view-model manager to an implementer. IObjectsStateManager
 * stores property values per object, restores them into an object space, and exports everything as
 * a list of dictionaries. Viz is the only DevExtreme module listed, and three tablet layouts are
 * offered.
 */
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Mobile {
    public enum DevExtremeModule {
        Viz
    }

    public interface IClientModelAware {
        void Setup(ClientModelManager clientModelManager);
        ClientModelManager ClientModelManager { get; }
    }

    public interface IMobileApplicationHolder {
        MobileApplication MobileApplication { get; }
    }

    public interface IMobileResourcesHolder {
        string GetMobileResourcesRelativePath();
    }

    public interface IObjectsStateManager {
        void ClearObjectState(object targetObject);
        void ClearState();
        void RestoreObjectsState(IObjectSpace os, object newObject = null);
        void SetState(IList<object> objectsState);
        void StorePropertyValue(object targetObject, string propertyName, IObjectSpace os, bool saveDataForNewObject = false);
        IList<IDictionary<string, object>> GetState();
    }

    public interface IStateHolder {
        IDictionary<string, object> ViewModel { get; }
        IList<object> ObjectsStates { get; }
    }

    public interface IViewModelAware {
        void Setup(ViewModelManager viewModelManager);
    }

    public enum TabletLayoutType {
        SlideOut,
        Split,
        SplitterAsSlideout
    }
}
