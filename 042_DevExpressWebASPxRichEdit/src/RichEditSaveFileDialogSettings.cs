/*
 * Holds the DisplaySectionMode choice for the Save File dialog, stored through the base class's
 * enum helpers with ShowAllSections as its default. The object is bound to an owner passed to the
 * base constructor.
 */
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.XtraRichEdit.Model;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxRichEdit {
	public class RichEditSaveFileDialogSettings : ASPxRichEditSettingsBase {
		public RichEditSaveFileDialogSettings(IPropertiesOwner owner) : base(owner) { }
		[NotifyParentProperty(true)]
		[DefaultValue(SaveFileDialogDisplaySectionMode.ShowAllSections)]
		[Description("Gets or sets a value that specifies which sections are displayed within the Save File dialog form.")]
		public SaveFileDialogDisplaySectionMode DisplaySectionMode {
			// GetEnumProperty returns a value that is cast back to
			// SaveFileDialogDisplaySectionMode. The default passed here and in the setter must
			// match the DefaultValue attribute.
			get { return (SaveFileDialogDisplaySectionMode)GetEnumProperty("DisplaySectionMode", SaveFileDialogDisplaySectionMode.ShowAllSections); }
			set { SetEnumProperty("DisplaySectionMode", SaveFileDialogDisplaySectionMode.ShowAllSections, value); }
		}
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				RichEditSaveFileDialogSettings unitsSettings = source as RichEditSaveFileDialogSettings;
				if(unitsSettings != null) {
					DisplaySectionMode = unitsSettings.DisplaySectionMode;
				}
			} finally {
				EndUpdate();
			}
		}
	}
}
