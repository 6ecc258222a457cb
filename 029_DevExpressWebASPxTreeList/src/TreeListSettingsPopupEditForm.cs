/*
 * Configures the tree list's popup edit form on top of the shared grid edit-form popup settings.
 * It adds three properties of its own: dragging, an associated element ID, and a caption whose
 * default comes from the tree list localizer. It also re-declares inherited sizing, header,
 * modality, escape, resize, alignment and offset members with new, so they carry the attributes
 * declared here while forwarding get and set straight to the base members. Assign wraps the whole
 * copy between BeginUpdate and EndUpdate.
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
using System.Text;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.ASPxTreeList;
using DevExpress.Web.ASPxTreeList.Localization;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	public class TreeListSettingsPopupEditForm : GridEditFormPopupSettings {
		public TreeListSettingsPopupEditForm(IPropertiesOwner treeList) : base(treeList) { }
		[DefaultValue(true), Description("Gets or sets a value specifying whether a popup edit form can be dragged by end users."), NotifyParentProperty(true)]
		public bool AllowDragging {
			get { return GetBoolProperty("AllowDragging", true); }
			set {
				// Equal values return before the write, so Changed is raised only on a real
				// change. PopupElementID and Caption have no such check and raise nothing.
				if (value == AllowDragging) return;
				SetBoolProperty("AllowDragging", true, value);
				Changed();
			}
		}
		[Localizable(false), DefaultValue(""), Description("Gets or sets the ID of a web control or HTML element with which the popup edit form is associated."), NotifyParentProperty(true)]
		public string PopupElementID {
			get { return GetStringProperty("PopupElementID", string.Empty); }
			set { SetStringProperty("PopupElementID", string.Empty, value); }
		}
		[DefaultValue("Edit Form"), Description("Gets or sets the Popup Edit Form's caption."), Localizable(true), NotifyParentProperty(true)]
		public string Caption {
			// The default is fetched from the localizer on each read and write. An unset caption
			// therefore follows whatever string that lookup returns, not the literal in the
			// DefaultValue attribute.
			get { return GetStringProperty("Caption", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.PopupEditFormCaption)); }
			set { SetStringProperty("Caption", ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.PopupEditFormCaption), value); }
		}
		[DefaultValue(typeof(Unit), ""), Description("Gets or sets the Popup Edit Form's width."), NotifyParentProperty(true)]
		public new Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		[DefaultValue(typeof(Unit), ""), Description("Gets or sets the Popup Edit Form's height."), NotifyParentProperty(true)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[DefaultValue(typeof(Unit), ""), Description("Gets or sets the minimum width of edit form's popup window."), NotifyParentProperty(true)]
		public new Unit MinWidth {
			get { return base.MinWidth; }
			set { base.MinWidth = value; }
		}
		[DefaultValue(typeof(Unit), ""), Description("Gets or sets the minimum height of the edit form's popup window."), NotifyParentProperty(true)]
		public new Unit MinHeight {
			get { return base.MinHeight; }
			set { base.MinHeight = value; }
		}
		[DefaultValue(true), Description("Gets or sets whether the Popup Edit Form's header is displayed."), NotifyParentProperty(true)]
		public new bool ShowHeader {
			get { return base.ShowHeader; }
			set { base.ShowHeader = value; }
		}
		[DefaultValue(false), Description("Gets or sets whether the Popup Edit Form is displayed as a modal dialog."), NotifyParentProperty(true)]
		public new bool Modal {
			get { return base.Modal; }
			set { base.Modal = value; }
		}
		[DefaultValue(AutoBoolean.Auto), Description("Gets or sets a value specifying whether a popup edit form is closed when an end-user presses the ESC key."), NotifyParentProperty(true)]
		public new AutoBoolean CloseOnEscape {
			get { return base.CloseOnEscape; }
			set { base.CloseOnEscape = value; }
		}
		[DefaultValue(false), Description("Gets or sets whether an end-user can resize the Popup Edit Form."), NotifyParentProperty(true)]
		public new bool AllowResize {
			get { return base.AllowResize; }
			set { base.AllowResize = value; }
		}
		[DefaultValue(PopupHorizontalAlign.RightSides), Description("Gets or sets the popup edit form's horizontal alignment."), NotifyParentProperty(true)]
		public new PopupHorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[DefaultValue(PopupVerticalAlign.Below), Description("Gets or sets the popup edit form's vertical alignment."), NotifyParentProperty(true)]
		public new PopupVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
			set { base.VerticalAlign = value; }
		}
		[DefaultValue(0), Description("Gets or sets the offset from the left or right border of the Popup Edit Form's container."), NotifyParentProperty(true)]
		public new int HorizontalOffset {
			get { return base.HorizontalOffset; }
			set { base.HorizontalOffset = value; }
		}
		[DefaultValue(-1), Description("Gets or sets the Popup Edit Form's offset from the top or bottom border of the data row currently being edited."), NotifyParentProperty(true)]
		public new int VerticalOffset {
			get { return base.VerticalOffset; }
			set { base.VerticalOffset = value; }
		}
		public override void Assign(PropertiesBase source) {
			// BeginUpdate is matched by EndUpdate in the finally block, so the pair stays balanced
			// even when base.Assign or a setter throws partway through.
			BeginUpdate();
			try {
				base.Assign(source);
				TreeListSettingsPopupEditForm popupFormSettings = source as TreeListSettingsPopupEditForm;
				if(popupFormSettings != null) {
					// If the source caption was never set, its getter returns the localized
					// default, and that string is what this setter receives.
					this.Caption = popupFormSettings.Caption;
					// This setter may raise Changed while the update begun above is still open.
					this.AllowDragging = popupFormSettings.AllowDragging;
					this.PopupElementID = popupFormSettings.PopupElementID;
				}
			} finally {
				EndUpdate();
			}
		}
	}
}
