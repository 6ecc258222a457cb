/*
 * Holds a single flag for the Insert Hyperlink dialog, ShowEmailAddressSection. The flag is stored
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
	public class RichEditInsertLinkDialogSettings : ASPxRichEditSettingsBase {
		public RichEditInsertLinkDialogSettings(IPropertiesOwner owner) : base(owner) { }
		[NotifyParentProperty(true)]
		[DefaultValue(true)]
		[Description("Gets or sets a value that specifies whether a section that allows an e-mail address to be entered is displayed within the Insert Hyperlink built-in dialog form.")]
		public bool ShowEmailAddressSection {
			get { return GetBoolProperty("ShowEmailAddressSection", true); }
			set { SetBoolProperty("ShowEmailAddressSection", true, value); }
		}
		/// <summary>
		/// Copies the flag from a source of the same type between BeginUpdate and EndUpdate; the
		/// finally block keeps EndUpdate paired even if the copy throws.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				RichEditInsertLinkDialogSettings unitsSettings = source as RichEditInsertLinkDialogSettings;
				if(unitsSettings != null) {
				   ShowEmailAddressSection = unitsSettings.ShowEmailAddressSection;
				}
			} finally {
				EndUpdate();
			}
		}
	}
}
