/*
 * Holds a single flag for the Insert Image dialog, ShowFileUploadSection. The flag is stored
 * through the base class's bool helpers with true as its default, and the object is bound to an
 * owner passed to the base constructor.
 */
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.XtraRichEdit.Model;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxRichEdit {
	public class RichEditInsertPictureDialogSettings : ASPxRichEditSettingsBase {
		public RichEditInsertPictureDialogSettings(IPropertiesOwner owner) : base(owner) { }
		[NotifyParentProperty(true)]
		[DefaultValue(true)]
		[Description("Gets or sets a value that specifies whether a section that allows end-users to upload their local files is displayed within the Insert Image built-in dialog form.")]
		public bool ShowFileUploadSection {
			get { return GetBoolProperty("ShowFileUploadSection", true); }
			set { SetBoolProperty("ShowFileUploadSection", true, value); }
		}
		/// <summary>
		/// Copies the flag from a source of the same type between BeginUpdate and EndUpdate; the
		/// finally block keeps EndUpdate paired even if the copy throws.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				RichEditInsertPictureDialogSettings unitsSettings = source as RichEditInsertPictureDialogSettings;
				if(unitsSettings != null) {
					ShowFileUploadSection = unitsSettings.ShowFileUploadSection;
				}
			} finally {
				EndUpdate();
			}
		}
	}
}
