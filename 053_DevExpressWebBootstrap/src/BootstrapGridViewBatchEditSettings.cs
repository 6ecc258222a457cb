/*
 * Adds one boolean option to the grid's batch-edit settings, stored through the base property
 * helpers, and copies it along with the base values when settings are assigned from another
 * instance.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Web.UI;
	using System.ComponentModel;
	using DevExpress.Web.Internal;

	public class BootstrapGridViewBatchEditSettings : GridViewBatchEditSettings {
		public BootstrapGridViewBatchEditSettings(ASPxGridView grid) : base(grid) { }

		[
		DefaultValue(false), NotifyParentProperty(true),
		AutoFormatDisable, Description("Specifies whether or not Check Column cells should display native checkboxes both in Edit and Browse modes when batch editing is enabled.")
		]
		public bool AlwaysShowCheckboxesInCheckColumns {
			get { return GetBoolProperty("AlwaysShowCheckboxesInCheckColumns", false); }
			set {
				// Returning early on an unchanged value means Changed is only raised for a real
				// change.
				if (value == AlwaysShowCheckboxesInCheckColumns) return;
				SetBoolProperty("AlwaysShowCheckboxesInCheckColumns", false, value);
				this.Changed();
			}
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// The as-cast gives null for a plain GridViewBatchEditSettings source, so only the
			// base values are copied and this option keeps its current value.
			BootstrapGridViewBatchEditSettings item = source as BootstrapGridViewBatchEditSettings;
			if (item != null) {
				this.AlwaysShowCheckboxesInCheckColumns = item.AlwaysShowCheckboxesInCheckColumns;
			}
		}
	}
}
