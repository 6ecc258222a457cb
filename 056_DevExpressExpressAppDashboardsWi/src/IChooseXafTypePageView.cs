/*
 * Exposes the wizard parameters and object space used by a page that chooses an XAF type.
 */
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public interface IChooseXafTypePageView {
		XafWizardParameters WizardParameters { get; set; }
		IObjectSpace ObjectSpace { get; set; }
	}
}
