/*
 * Column resizing settings for the tree list: the resize mode and how the resize is shown while it
 * happens. Each is stored as an enum in the property bag, and a real change calls LayoutChanged.
 * Assign copies both settings after the base copy.
 */
using System.ComponentModel;
namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsResizing : TreeListSettingsBase {
		public TreeListSettingsResizing(IPropertiesOwner treeList)
			: base(treeList) {
		}
		[DefaultValue(ColumnResizeMode.Disabled), NotifyParentProperty(true), Description("Gets or sets a value that specifies how columns are resized when an end-user changes a column's width.")]
		public ColumnResizeMode ColumnResizeMode {
			// The value is stored under the key "ColumnResizeMode". This is separate from
			// TreeListSettingsBehavior.ColumnResizeModeInternal, so setting one does not change
			// the other.
			get { return (ColumnResizeMode)GetEnumProperty("ColumnResizeMode", ColumnResizeMode.Disabled); }
			set {
				if(ColumnResizeMode == value)
					return;
				SetEnumProperty("ColumnResizeMode", ColumnResizeMode.Disabled, value);
				LayoutChanged();
			}
		}
		[DefaultValue(ResizingMode.Live), NotifyParentProperty(true), Description("Gets or sets a value that determines how the column resize process is visually indicated.")]
		public ResizingMode Visualization {
			get { return (ResizingMode)GetEnumProperty("Visualization", ResizingMode.Live); }
			set {
				if(Visualization == value)
					return;
				SetEnumProperty("Visualization", ResizingMode.Live, value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Both values are copied through their setters, so each differing value raises its own
		/// LayoutChanged. A source of another type copies only the base settings.
		/// </summary>
		public override void Assign(TreeListSettingsBase source) {
			base.Assign(source);
			TreeListSettingsResizing src = source as TreeListSettingsResizing;
			if(src != null) {
				ColumnResizeMode = src.ColumnResizeMode;
				Visualization = src.Visualization;
			}
		}
	}
}
