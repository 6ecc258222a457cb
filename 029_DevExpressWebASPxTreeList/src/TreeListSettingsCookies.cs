/*
 * Holds the tree list's cookie settings: an on/off switch, a cookie name, a version string and a
 * group of Store flags that pick which parts of the control state go into the cookie and layout
 * data. Every property reads and writes through the base class's keyed property store, and each
 * one passes the same default value to its getter and its setter. Only the two filtering flags
 * raise Changed after a write; the other properties store their values without notifying. Assign
 * copies the base settings first, then copies this class's values when the source has the same
 * type.
 */
using System;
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
using DevExpress.Web.Data;
using DevExpress.Web.Internal;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsCookies : TreeListSettingsBase {
		public TreeListSettingsCookies(IPropertiesOwner treeList) : base(treeList) { }
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether cookies are enabled.")]
		public bool Enabled {
			// The string key and default given here must match the ones in the setter, otherwise
			// the getter and setter would address different entries.
			get { return GetBoolProperty("Enabled", false); }
			set { SetBoolProperty("Enabled", false, value); }
		}
		[NotifyParentProperty(true), Localizable(false), DefaultValue(""), Description("Gets or sets the cookie's name (identifier).")]
		public string CookiesID {
			// The default is an empty string, so an unset cookie name reads back as empty rather
			// than null.
			get { return GetStringProperty("CookiesID", ""); }
			set { SetStringProperty("CookiesID", "", value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on expanded nodes.")]
		public bool StoreExpandedNodes {
			get { return GetBoolProperty("StoreExpandedNodes", false); }
			set { SetBoolProperty("StoreExpandedNodes", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on selected nodes.")]
		public bool StoreSelection {
			get { return GetBoolProperty("StoreSelection", false); }
			set { SetBoolProperty("StoreSelection", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on sorting applied to ASPxTreeList.")]
		public bool StoreSorting {
			get { return GetBoolProperty("StoreSorting", false); }
			set { SetBoolProperty("StoreSorting", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on a column's visible position.")]
		public bool StoreColumnsVisiblePosition {
			get { return GetBoolProperty("StoreColumnsVisiblePosition", false); }
			set { SetBoolProperty("StoreColumnsVisiblePosition", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on a column's width.")]
		public bool StoreColumnsWidth {
			get { return GetBoolProperty("StoreColumnsWidth", false); }
			set { SetBoolProperty("StoreColumnsWidth", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on the ASPxTreeList control width.")]
		public bool StoreControlWidth {
			get { return GetBoolProperty("StoreControlWidth", false); }
			set { SetBoolProperty("StoreControlWidth", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on the active page.")]
		public bool StorePaging {
			get { return GetBoolProperty("StorePaging", false); }
			set { SetBoolProperty("StorePaging", false, value); }
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on the filter criteria applied to the control.")]
		public bool StoreFiltering {
			get { return GetBoolProperty("StoreFiltering", false); }
			set {
				SetBoolProperty("StoreFiltering", false, value);
				// Unlike the other Store flags, this one notifies the owner through Changed. It
				// does so on every assignment, even when the value is unchanged, because no
				// equality check comes before it.
				Changed();
			}
		}
		[NotifyParentProperty(true), DefaultValue(false), Description("Gets or sets whether a cookie and layout data contain information on the search panel filter.")]
		public bool StoreSearchPanelFiltering {
			get { return GetBoolProperty("StoreSearchPanelFiltering", false); }
			set {
				SetBoolProperty("StoreSearchPanelFiltering", false, value);
				// Same pattern as StoreFiltering: the value is written and Changed runs on every
				// set, whether or not the value changed.
				Changed();
			}
		}
		[NotifyParentProperty(true), Localizable(false), DefaultValue(""), Description("Gets or sets the cookie's version.")]
		public string Version {
			// The string.Empty default is the same value as the empty literal used by CookiesID,
			// so both string properties read back as empty when unset.
			get { return GetStringProperty("Version", string.Empty); }
			set { SetStringProperty("Version", string.Empty, value); }
		}
		public override void Assign(TreeListSettingsBase source) {
			// The base part is copied first; the typed values below are then written over this
			// instance.
			base.Assign(source);
			// The as cast gives null for a source of another settings type, and in that case only
			// the base part is copied.
			TreeListSettingsCookies profilesSource = source as TreeListSettingsCookies;
			if(profilesSource != null) {
				this.CookiesID = profilesSource.CookiesID;
				this.Enabled = profilesSource.Enabled;
				this.StoreColumnsVisiblePosition = profilesSource.StoreColumnsVisiblePosition;
				this.StoreColumnsWidth = profilesSource.StoreColumnsWidth;
				this.StoreControlWidth = profilesSource.StoreControlWidth;
				this.StoreExpandedNodes = profilesSource.StoreExpandedNodes;
				this.StorePaging = profilesSource.StorePaging;
				this.StoreSelection = profilesSource.StoreSelection;
				this.StoreSorting = profilesSource.StoreSorting;
				// These two setters always call Changed, so every Assign with a matching source
				// raises Changed twice, whatever the copied values are.
				this.StoreFiltering = profilesSource.StoreFiltering;
				this.StoreSearchPanelFiltering = profilesSource.StoreSearchPanelFiltering;
				this.Version = profilesSource.Version;
			}
		}
	}
}
