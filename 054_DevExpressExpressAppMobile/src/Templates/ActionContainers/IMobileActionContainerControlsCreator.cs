/*
 * Builds a list of mobile-model components from commands using the given client model manager. The
 * interface is hidden from the property grid and from IntelliSense.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.ExpressApp.Mobile.Templates.ActionContainers {
    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public interface IMobileActionContainerControlsCreator {
        List<DevExpress.ExpressApp.Mobile.MobileModel.Component> CreateControls(ClientModelManager clientModel, List<DevExpress.ExpressApp.Mobile.MobileModel.Command> commands);
    }
}
