/*
 * Fills the About detail view: initializes the shared AboutInfo instance with the current
 * application, then copies its text and logo image name into the items with ids "AboutText" and
 * "Logo". A missing item, or one of another type, is skipped.
 */
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileAboutInfoController : ViewController<DetailView> {
        public MobileAboutInfoController()
            : base() {
            TargetObjectType = typeof(AboutInfo);
        }
        protected override void OnActivated() {
            base.OnActivated();
            AboutInfo.Instance.Init(Application);
            StaticText aboutText = View.FindItem("AboutText") as StaticText;
            if (aboutText != null) {
                aboutText.Text = AboutInfo.Instance.AboutInfoString;
            }
            StaticImage logo = View.FindItem("Logo") as StaticImage;
            if (logo != null) {
                logo.ImageName = AboutInfo.Instance.LogoImageName;
            }
        }
    }
}
