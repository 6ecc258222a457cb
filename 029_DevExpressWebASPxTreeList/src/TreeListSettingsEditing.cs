/*
 * Holds the tree list's editing settings: edit form column count, edit mode, node drag-and-drop,
 * delete confirmation and recursive delete, plus a nested batch-edit settings object. Changing
 * Mode or AllowNodeDragDrop calls LayoutChanged. A Mode change also refreshes the data helper's
 * fake new node and, when switching to Batch, resets editing. The batch settings are created
 * lazily and are merged into the state-managed objects, so they join view state tracking alongside
 * the base settings. Assign copies the scalar settings and then hands the nested object to its own
 * Assign.
 */
using System.ComponentModel;
using DevExpress.Data.Filtering;
using System.ComponentModel.Design;
using System.Security.Permissions;
using System.Web;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.ASPxTreeList;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsEditing : TreeListSettingsBase {
		/// <summary>
		/// Backing field for the batch settings; it stays null until BatchEditSettings is first
		/// read.
		/// </summary>
		private TreeListBatchEditSettings batchEditSettings;
		public TreeListSettingsEditing(IPropertiesOwner treeList) : base(treeList) { }
		[DefaultValue(2), Description("Gets or sets the maximum number of columns allowed in the Edit Form."), NotifyParentProperty(true)]
		public int EditFormColumnCount {
			get { return GetIntProperty("EditFormColumnCount", 2); }
			set {
				// Values below 1 are clamped, so 0 or -5 stores 1. There is no upper bound.
				if(value < 1) value = 1;
				SetIntProperty("EditFormColumnCount", 2, value);
			}
		}
		[DefaultValue(TreeListEditMode.Inline), Description("Gets or sets a value that specifies the ASPxTreeList's editing mode."), NotifyParentProperty(true)]
		public TreeListEditMode Mode {
			get { return (TreeListEditMode)GetEnumProperty("Mode", TreeListEditMode.Inline); }
			set {
				// Only a real change writes the value and runs the side effects below.
				if(value != Mode) {
					SetEnumProperty("Mode", TreeListEditMode.Inline, value);
					// Without an owning tree list the mode is still stored, but the fake node
					// refresh, the editing reset and LayoutChanged are skipped.
					if(TreeList != null) {
						TreeList.TreeDataHelper.RefreshFakeNewNode();
						if(value == TreeListEditMode.Batch) {
							// Entering Batch mode resets the current editing state after the fake
							// new node has been refreshed. Leaving Batch does not reset it.
							TreeList.TreeDataHelper.ResetEditing();
						}
						LayoutChanged();
					}
				}
			}
		}
		[DefaultValue(false), Description("Gets or sets whether an end-user can drag nodes and change their position within the ASPxTreeList."), NotifyParentProperty(true)]
		public bool AllowNodeDragDrop {
			get { return GetBoolProperty("AllowNodeDragDrop", false); }
			set {
				if(value != AllowNodeDragDrop) {
					SetBoolProperty("AllowNodeDragDrop", false, value);
					LayoutChanged();
				}
			}
		}
		[DefaultValue(true), Description("Gets or sets whether the Confirm Delete window is displayed when deleting a node."), NotifyParentProperty(true)]
		public bool ConfirmDelete {
			get { return GetBoolProperty("ConfirmDelete", true); }
			set { SetBoolProperty("ConfirmDelete", true, value); }
		}
		[DefaultValue(false), Description("Gets or sets whether parent nodes can be deleted."), NotifyParentProperty(true)]
		public bool AllowRecursiveDelete {
			get { return GetBoolProperty("AllowRecursiveDelete", false); }
			set { SetBoolProperty("AllowRecursiveDelete", false, value); }
		}
		[AutoFormatDisable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the Batch Edit Mode settings."), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public TreeListBatchEditSettings BatchEditSettings {
			get {
				if(batchEditSettings == null) {
					// The object is built with the owning tree list, once, and then reused.
					batchEditSettings = new TreeListBatchEditSettings(TreeList);
				}
				return batchEditSettings;
			}
		}
		protected internal bool IsPopupEditForm { get { return Mode == TreeListEditMode.PopupEditForm; } }
		public override void Assign(TreeListSettingsBase source) {
			base.Assign(source);
			TreeListSettingsEditing sourceEditing = source as TreeListSettingsEditing;
			if(sourceEditing != null) {
				this.AllowNodeDragDrop = sourceEditing.AllowNodeDragDrop;
				this.AllowRecursiveDelete = sourceEditing.AllowRecursiveDelete;
				this.ConfirmDelete = sourceEditing.ConfirmDelete;
				this.EditFormColumnCount = sourceEditing.EditFormColumnCount;
				// Mode is set after the other values, and its setter may refresh and reset editing
				// on the owner when the mode differs.
				this.Mode = sourceEditing.Mode;
				// Values are copied into this instance's own batch settings rather than sharing
				// the source object. Reading either getter creates that object if it is still
				// null.
				this.BatchEditSettings.Assign(sourceEditing.BatchEditSettings);
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading BatchEditSettings here forces its creation, so the nested object is always
			// appended after the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { BatchEditSettings });
		}
	}
}
