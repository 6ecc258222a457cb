/*
 * A titled component that calls FillViewModels once, while it is being constructed.
 */
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class CustomComponent : TitledComponent {
		public CustomComponent()
			: base() {
			FillViewModels();
		}
	}
}
