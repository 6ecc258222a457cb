/*
 * Adapts the grid's editing settings to a fixed 12-column form layout. UseFormLayout is pinned to
 * true, the column count setter is ignored, and the default column count is 12. A span within that
 * grid, 1 to 12 and 6 by default, is the new tunable value. The factory override makes the base
 * build Bootstrap batch-edit settings, which the typed BatchEditSettings property then exposes.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Web.UI;
	using System.ComponentModel;
	using DevExpress.Web.Internal;

	public class BootstrapGridViewEditingSettings : ASPxGridViewEditingSettings {
		public BootstrapGridViewEditingSettings(ASPxGridView grid) : base(grid) { }

		[
		DefaultValue(null), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable, Category("Settings"), Description("Provides access to the settings allowing you to customize the form layout."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false)
		]
		public BootstrapGridViewFormLayoutProperties FormLayoutProperties {
			// Direct cast: if the grid's layout object is not a
			// BootstrapGridViewFormLayoutProperties, this getter throws InvalidCastException.
			get { return (BootstrapGridViewFormLayoutProperties)Grid.EditFormLayoutProperties; }
		}
		[
		PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable, Description("Gets the Batch Edit Mode settings.")
		]
		public new BootstrapGridViewBatchEditSettings BatchEditSettings {
			// Yields null unless the base holds a BootstrapGridViewBatchEditSettings, the type
			// CreateBatchEditSettings below produces.
			get { return base.BatchEditSettings as BootstrapGridViewBatchEditSettings; }
		}
		[
		DefaultValue(6), NotifyParentProperty(true),
		AutoFormatDisable, Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools.")
		]
		public virtual int EditFormColumnSpan {
			get { return GetIntProperty("EditFormColumnSpan", 6); }
			set {
				if (value == EditFormColumnSpan) return;
				// Checks the value against 1 to 12 before storing it; the default 6 is half of the
				// 12 columns returned by GetDefaultEditFormColumnCount.
				CommonUtils.CheckValueRange(value, 1, 12, "EditFormColumnSpan");
				SetIntProperty("EditFormColumnSpan", 6, value);
				this.Changed();
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override int EditFormColumnCount {
			get { return base.EditFormColumnCount; }
			// Assignments are discarded, while reads still come from the base.
			set { }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new bool UseFormLayout {
			// Because this hides the base member with new rather than overriding it, the fixed
			// true is seen only through this type. A reference typed as
			// ASPxGridViewEditingSettings still reaches the base property.
			get { return true; }
			set { }
		}
		protected override int GetDefaultEditFormColumnCount() {
			return 12;
		}
		protected override GridBatchEditSettings CreateBatchEditSettings() {
			return new BootstrapGridViewBatchEditSettings(Grid);
		}
	}
}
