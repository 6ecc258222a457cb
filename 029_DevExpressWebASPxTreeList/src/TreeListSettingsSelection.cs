/*
 * Node selection settings for the tree list: whether selection is on, whether a select-all cell is
 * shown, and whether selection is recursive. The three flags are stored as booleans defaulting to
 * false, and each calls LayoutChanged only when its value changes. Assign copies them after the
 * base copy.
 */
using System.ComponentModel;
namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsSelection : TreeListSettingsBase {
		public TreeListSettingsSelection(IPropertiesOwner treeList)
			: base(treeList) {
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("Gets or sets whether end-users can select nodes.")]
		public bool Enabled {
			get { return GetBoolProperty("Enabled", false); }
			set {
				// The early return keeps repeated assignments of the same value from forcing a
				// layout update.
				if(value == Enabled) return;
				SetBoolProperty("Enabled", false, value);
				LayoutChanged();
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("Gets or sets whether the Select All selection cell is displayed.")]
		public bool AllowSelectAll {
			get { return GetBoolProperty("AllowSelectAll", false); }
			set {
				if(value == AllowSelectAll) return;
				SetBoolProperty("AllowSelectAll", false, value);
				LayoutChanged();
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), Description("Gets or sets whether recursive selection is enabled.")]
		public bool Recursive {
			get { return GetBoolProperty("Recursive", false); }
			set {
				if(value == Recursive) return;
				SetBoolProperty("Recursive", false, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// AllowSelectAll, Enabled and Recursive are copied through their setters in that order.
		/// Each differing flag raises its own LayoutChanged, so copying all three changed flags
		/// produces three notifications.
		/// </summary>
		public override void Assign(TreeListSettingsBase source) {
			base.Assign(source);
			TreeListSettingsSelection selectionSettings = source as TreeListSettingsSelection;
			if(selectionSettings != null) {
				AllowSelectAll = selectionSettings.AllowSelectAll;
				Enabled = selectionSettings.Enabled;
				Recursive = selectionSettings.Recursive;
			}
		}
	}
}
