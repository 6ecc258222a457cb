/*
 * Hides the inherited ErrorStyle from designers, browsing and serialization for the Bootstrap
 * upload control, and otherwise passes each constructor through to the base validation settings.
 */
using System.ComponentModel;
using System.Drawing.Design;
using System.Web.UI;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapUploadControlValidationSettings : UploadControlValidationSettings {
		public BootstrapUploadControlValidationSettings() {
		}
		public BootstrapUploadControlValidationSettings(ASPxUploadControl uploadControl) : base(uploadControl) { }
		protected internal BootstrapUploadControlValidationSettings(IPropertiesOwner owner) : base(owner) { }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AppearanceStyleBase ErrorStyle { get { return base.ErrorStyle; } }
	}
}
