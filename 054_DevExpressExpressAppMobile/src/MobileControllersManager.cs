/*
 * Creates controllers the same way the base manager does. Each new controller that implements
 * IStateController then restores its state from the state holder given to this manager's
 * constructor.
 */
using DevExpress.ExpressApp.Core;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
namespace DevExpress.ExpressApp.Mobile {
	public class MobileControllersManager : ControllersManager {
		private IStateHolder stateHolder;
		public MobileControllersManager(IStateHolder stateHolder) {
			this.stateHolder = stateHolder;
		}
		protected override Controller CreateController(Controller sourceController, IModelApplication modelApplication) {
			Controller destController = base.CreateController(sourceController, modelApplication);
			if (destController is IStateController) {
				((IStateController)destController).RestoreState(stateHolder);
			}
			return destController;
		}
	}
}
