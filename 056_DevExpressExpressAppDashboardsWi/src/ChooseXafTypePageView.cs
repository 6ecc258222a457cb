/*
 * Wizard view that hosts an XAF detail view over the shared XafWizardParameters object. The
 * constructor creates a separate object space for the parameters type and builds a detail view
 * over the passed parameters in it. It then creates the view's controls, turns off layout
 * customization and places the layout container in the page's content panel. When disposing,
 * Dispose removes and disposes that detail view, then disposes the parameters object space.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.DataAccess.UI.Wizard.Views;
    using DevExpress.ExpressApp;
    using DevExpress.ExpressApp.Utils;
    using DevExpress.ExpressApp.Win.Layout;
    using System.Windows.Forms;

    public class ChooseXafTypePageView : WizardViewBase, IChooseXafTypePageView {
        private DetailView paramsView;
        private IObjectSpace paramsObjectSpace;
        
        #region IChooseXafTypePageView Members
        public XafWizardParameters WizardParameters { get; set; }
        public IObjectSpace ObjectSpace { get; set; }
        #endregion

        public ChooseXafTypePageView(XafWizardParameters parameters, IObjectSpace objectSpace, XafApplication application) {
            ObjectSpace = objectSpace;
            WizardParameters = parameters;
            // This object space belongs to the view and is separate from the ObjectSpace property,
            // which the shown code only stores.
            paramsObjectSpace = application.CreateObjectSpace(typeof(XafWizardParameters));
            paramsView = application.CreateDetailView(paramsObjectSpace, parameters);
            paramsView.CreateControls();
            paramsView.LayoutManager.CustomizationEnabled = false;
            panelBaseContent.Controls.Add((XafLayoutControl)paramsView.LayoutManager.Container);
        }

        public override string HeaderDescription {
            get { return CaptionHelper.GetLocalizedText("Captions", "ChooseXafType"); }
        }

        protected override void Dispose(bool disposing) {
            base.Dispose(disposing);
            if(disposing) {
                if(paramsView != null) {
                    this.Controls.Remove((XafLayoutControl)paramsView.LayoutManager.Container);
                    paramsView.Dispose();
                    paramsView = null;
                }
            }
            // The object space is disposed whether or not disposing is true, while the detail view
            // is released only when it is.
            if(paramsObjectSpace != null) {
                paramsObjectSpace.Dispose();
                paramsObjectSpace = null;
            }
        }
    }
}
