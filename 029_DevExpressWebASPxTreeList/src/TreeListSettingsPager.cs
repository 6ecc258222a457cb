/*
 * Pager settings for the tree list, built on PagerSettingsEx with its property bag. The paging
 * mode, the one-page visibility flag and the page size are stored under string keys, and each
 * raises Changed only when its value really changes. Position is overridden only to skip
 * assignment when unchanged and to declare Bottom as its default. Assign copies these three
 * settings after the base copy.
 */
using System.ComponentModel;
using System.Web.UI.WebControls;
namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsPager : PagerSettingsEx {
		public TreeListSettingsPager(IPropertiesOwner owner)
			: base(owner) {
			// The constructor sets Bottom so the actual starting value matches the
			// DefaultValue(PagerPosition.Bottom) declared on the Position override.
			this.Position = PagerPosition.Bottom;
		}
		[DefaultValue(TreeListPagerMode.ShowAllNodes), NotifyParentProperty(true), AutoFormatDisable, Description("Gets or sets whether page-mode navigation is enabled.")]
		public TreeListPagerMode Mode {
			get { return (TreeListPagerMode)GetEnumProperty("Mode", TreeListPagerMode.ShowAllNodes); }
			set {
				if(value != Mode) {
					SetEnumProperty("Mode", TreeListPagerMode.ShowAllNodes, value);
					Changed();
				}
			}
		}
		[DefaultValue(false), NotifyParentProperty(true), AutoFormatDisable, Description("Gets or sets whether the Pager is displayed within the ASPxTreeList when there is only one page.")]
		public bool AlwaysShowPager {
			get { return GetBoolProperty("AlwaysShowPager", false); }
			set {
				if(value != AlwaysShowPager) {
					SetBoolProperty("AlwaysShowPager", false, value);
					Changed();
				}
			}
		}
		[DefaultValue(PagerPosition.Bottom), Description("Gets or sets the pager's position within an ASPxTreeList control.")]
		public override PagerPosition Position {
			get { return base.Position; }
			set {
				// The comparison avoids writing base.Position when the value is unchanged; any
				// notification comes only from the base setter.
				if(value != Position) {
					base.Position = value;
				}
			}
		}
		[DefaultValue(10), NotifyParentProperty(true), AutoFormatDisable, Description("Gets or sets the maximum number of nodes that can be displayed on a page.")]
		public int PageSize {
			get { return GetIntProperty("PageSize", 10); }
			set {
				if(value != PageSize) {
					// Validation runs only for a new value. It goes through
					// CommonUtils.CheckNegativeOrZeroValue before anything is stored, so the
					// stored size and Changed are untouched unless it passes. The default of 10 is
					// never rechecked.
					DevExpress.Web.Internal.CommonUtils.CheckNegativeOrZeroValue(value, "PageSize");
					SetIntProperty("PageSize", 10, value);
					Changed();
				}
			}
		}
		/// <summary>
		/// Each property is copied through its setter, so only differing values call Changed. A
		/// source of another PropertiesBase type copies only what base.Assign handles.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			TreeListSettingsPager src = source as TreeListSettingsPager;
			if(src != null) {
				AlwaysShowPager = src.AlwaysShowPager;
				Mode = src.Mode;
				PageSize = src.PageSize;
			}
		}
	}
}
