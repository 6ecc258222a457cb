/*
 * Settings for field updating and for export store their values through the Get/Set helpers of
 * ASPxRichEditSettingsBase, each keyed by the property name and given a default.
 * ASPxRichEditExportSettings owns one ASPxRichEditPlainTextExportSettings, which is created in its
 * constructor and exposed read-only, so callers change its values rather than replace it. Assign
 * copies values from a source of the same type and recurses into the nested object.
 */
using System.Text;
using System.Web.UI;
using DevExpress.Utils;
using System.ComponentModel;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxRichEdit {
	public class ASPxRichEditFieldsSettings : ASPxRichEditSettingsBase {
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether the control updates fields' values before printing."),
		NotifyParentProperty(true)]
		public bool UpdateFieldsBeforePrint {
			get { return GetBoolProperty("UpdateFieldsBeforePrint", true); }
			set { SetBoolProperty("UpdateFieldsBeforePrint", true, value); }
		}
		[
		AutoFormatDisable,
		DefaultValue(true),
		Description("Gets or sets whether the control updates the value of the field that has been pasted by an end-user."),
		NotifyParentProperty(true)]
		public bool UpdateFieldsOnPaste {
			get { return GetBoolProperty("UpdateFieldsOnPaste", true); }
			set { SetBoolProperty("UpdateFieldsOnPaste", true, value); }
		}
		#region Assign
		/// <summary>
		/// BeginUpdate and EndUpdate bracket the copy, and the finally block makes EndUpdate run
		/// even when base.Assign or a setter throws.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				ASPxRichEditFieldsSettings settings = source as ASPxRichEditFieldsSettings;
				if(settings != null) {
					UpdateFieldsBeforePrint = settings.UpdateFieldsBeforePrint;
					UpdateFieldsOnPaste = settings.UpdateFieldsOnPaste;
				}
			} finally {
				EndUpdate();
			}
		}
		#endregion
	}
	public class ASPxRichEditExportSettings : ASPxRichEditSettingsBase {
		ASPxRichEditPlainTextExportSettings plainText;
		public ASPxRichEditExportSettings() {
			this.plainText = new ASPxRichEditPlainTextExportSettings();
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(System.Web.UI.PersistenceMode.InnerProperty),
		AutoFormatDisable,
		NotifyParentProperty(true),
		MergableProperty(false),
		Description("")]
		public ASPxRichEditPlainTextExportSettings PlainText {
			get { return this.plainText; }
		}
		#region Assign
		/// <summary>
		/// PlainText has no setter, so the nested object is filled by its own Assign instead of
		/// being swapped for the source's instance.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			BeginUpdate();
			try {
				base.Assign(source);
				ASPxRichEditExportSettings settings = source as ASPxRichEditExportSettings;
				if(settings != null) {
					PlainText.Assign(settings.PlainText);
				}
			} finally {
				EndUpdate();
			}
		}
		#endregion
		/// <summary>
		/// Returns the nested PlainText object as this object's state-managed child; any further
		/// nested settings object would need to be added to this array.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return new IStateManager[] { PlainText };
		}
	}
	public class ASPxRichEditPlainTextExportSettings : ASPxRichEditSettingsBase {
		public ASPxRichEditPlainTextExportSettings() { }
		[
		AutoFormatDisable,
		DefaultValue(null),
		NotifyParentProperty(true),
		Description(""),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public System.Text.Encoding Encoding {
			// The helper returns object, so the value is cast back to Encoding; Encoding.Default
			// is passed as the fallback in both accessors.
			get { return (System.Text.Encoding)GetObjectProperty("Encoding", System.Text.Encoding.Default); }
			set { SetObjectProperty("Encoding", System.Text.Encoding.Default, value); }
		}
		#region Assign
		/// <summary>
		/// This Assign has no BeginUpdate/EndUpdate pair of its own;
		/// ASPxRichEditExportSettings.Assign calls it inside that object's pair.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			ASPxRichEditPlainTextExportSettings settings = source as ASPxRichEditPlainTextExportSettings;
			if(settings != null) {
				Encoding = settings.Encoding;
			}
		}
		#endregion
	}
}
