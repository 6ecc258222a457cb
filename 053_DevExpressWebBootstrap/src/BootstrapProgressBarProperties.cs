/*
 * Configures a progress bar editor for Bootstrap rendering. It swaps in the Bootstrap editors
 * factory and Bootstrap caption settings through the base class's factory overrides. It also hides
 * the inherited CSS path, postfix and style members from designers, serialization and
 * IntelliSense.
 */
using DevExpress.Web;
using System.ComponentModel;
using System.Web.UI;
using System.Drawing.Design;
using System.Web.UI.Design;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapProgressBarProperties : ProgressBarProperties {
		public BootstrapProgressBarProperties()
			: base() {
		}
		public BootstrapProgressBarProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Replaces the base factory, so editors produced through these properties come from the
		/// Bootstrap factory.
		/// </summary>
		protected override EditorsFactory CreateEditorsFactory() {
			return new Internal.BootstrapEditorsFactory();
		}
		protected internal BootstrapEditorCaptionSettingsBase CaptionSettings {
			// The cast expects CaptionSettingsInternal to hold the object made by
			// CreateCaptionSettings below; returning another type there would make this getter
			// throw.
			get { return (BootstrapEditorCaptionSettingsBase)CaptionSettingsInternal; }
		}
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettingsBase(this);
		}
		#region Hidden Properties
		[EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string CssFilePath {
			// The override only forwards to the base; its attributes are what hide it.
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new EditStyleBase Style { get { return base.Style; } }
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new ProgressBarIndicatorStyle IndicatorStyle {
			get { return base.IndicatorStyle; }
		}
		#endregion
	}
}
