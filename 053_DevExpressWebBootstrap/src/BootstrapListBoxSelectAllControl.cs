/*
 * Renders the select-all row of a Bootstrap list box: a div holding one check box whose state
 * comes from how many items are selected. The check box subclass allows the grayed state, emits no
 * startup script and renders inline under Bootstrap versions after v3.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	[ToolboxItem(false)]
	public class BootstrapListBoxSelectAllCheckBox : BootstrapCheckBox {
		public BootstrapListBoxSelectAllCheckBox() {
			// AllowGrayed permits the indeterminate state used for partial selection, and
			// AllowGrayedByClick is off.
			AllowGrayed = true;
			AllowGrayedByClick = false;
			EncodeHtml = false;
			SettingsBootstrap.InlineMode = Internal.BootstrapRenderUtils.BootstrapMode > BootstrapMode.v3;
		}
		protected override string GetStartupScript() {
			return string.Empty;
		}
	}
	public class BootstrapListBoxSelectAllControl : ASPxInternalWebControl {
		private const string SelectAllMainElementID = "LBSAME";
		private const string SelectAllCheckBoxID = "LBSACB";

		protected BootstrapListBox ListBox { get; private set; }

		public BootstrapListBoxSelectAllControl(BootstrapListBox listBox) {
			ListBox = listBox;
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected BootstrapCheckBox SelectAllCheckBox { get; set; }
		protected override void ClearControlFields() {
			base.ClearControlFields();
			SelectAllCheckBox = null;
		}
		protected override void CreateControlHierarchy() {
			SelectAllCheckBox = new BootstrapListBoxSelectAllCheckBox();
			SelectAllCheckBox.ID = SelectAllCheckBoxID;
			SelectAllCheckBox.ParentSkinOwner = ListBox;
			SelectAllCheckBox.CheckState = GetSelectAllCheckState();
			SelectAllCheckBox.Text = ListBox.SelectAllText;
			SelectAllCheckBox.CssClass = "dxbs-list-selectall-check";
			SelectAllCheckBox.CssClasses.Assign(ListBox.CssClasses);
			Controls.Add(SelectAllCheckBox);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			ID = SelectAllMainElementID;
			RenderUtils.AppendDefaultDXClassName(this, ListBox.CssClasses.GetCssClassForRender("ListBoxSelectAll"));
			Internal.BootstrapRenderUtils.SetRenderElement(this, Internal.BootstrapRenderElement.PanelHeading);
		}
		/// <summary>
		/// Maps the selection count to a state. With 5 items: 0 selected gives Unchecked, 5 gives
		/// Checked, 2 gives Indeterminate. An empty list has a count of 0, so it is Unchecked,
		/// because that test comes before the comparison with Items.Count.
		/// </summary>
		private CheckState GetSelectAllCheckState() {
			int count = ListBox.SelectedIndices.Count;
			if(count == 0)
				return CheckState.Unchecked;
			if(count == ListBox.Items.Count)
				return CheckState.Checked;
			return CheckState.Indeterminate;
		}
	}
}
