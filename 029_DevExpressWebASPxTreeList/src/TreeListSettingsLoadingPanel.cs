/*
 * Extends the shared loading panel settings with one tree-list flag, ShowOnPostBacks, kept in the
 * keyed property store with a default of false. Assign accepts any PropertiesBase: the base class
 * copies its own part, and the flag is copied only when the source is also a
 * TreeListSettingsLoadingPanel.
 */
using System.ComponentModel;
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
using DevExpress.Web.Data;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsLoadingPanel : SettingsLoadingPanel {
		public TreeListSettingsLoadingPanel(IPropertiesOwner treeList) : base(treeList) { }
		[AutoFormatDisable, NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a loading panel is shown on a client postback.")]
		public bool ShowOnPostBacks {
			get { return this.GetBoolProperty("ShowOnPostBacks", false); }
			set { this.SetBoolProperty("ShowOnPostBacks", false, value); }
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// For a source of any other type, ShowOnPostBacks keeps its current value.
			TreeListSettingsLoadingPanel loadingPanel = source as TreeListSettingsLoadingPanel;
			if(loadingPanel != null) {
				this.ShowOnPostBacks = loadingPanel.ShowOnPostBacks;
			}
		}
	}
}
