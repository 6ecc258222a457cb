/*
 * Client model manager constructed with the fixed "$global" argument.
 */
namespace DevExpress.ExpressApp.Mobile {
    public class GlobalModelManager : ClientModelManager {
        public GlobalModelManager() : base("$global") { }
    }
}
