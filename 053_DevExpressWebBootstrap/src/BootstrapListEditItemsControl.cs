/*
 * Builds the item layout for Bootstrap check box and radio button lists, plus the controls that
 * render single items inside those lists. BootstrapItemsControl puts a container div in the root,
 * splits the items into column divs, wraps each item in its own div and records the item controls
 * by index; a subclass then adds content to the root. The button-list subclass gets each item
 * control from its owning check list and adds that list's value-carrying hidden field. The item
 * control classes mark themselves as used inside a list, skip the error frame, register no scripts
 * or stylesheets, and copy EncodeHtml from their list just before preparing.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	#region CheckBoxControl
	[ToolboxItem(false)]
	public class BootstrapCheckBoxListItemControl : BootstrapCheckBox {
		public BootstrapCheckBoxListItemControl(BootstrapCheckBoxList checkBoxList, BootstrapListEditItem listEditItem) {
			CheckBoxList = checkBoxList;
			UsingInsideList = true;
		}
		protected internal override bool IsErrorFrameRequired {
			get { return false; }
		}
		protected BootstrapCheckBoxList CheckBoxList { get; private set; }
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
		}
		protected override void PrepareControlHierarchy() {
			// EncodeHtml is copied before the base prepare runs, so the item text is encoded by
			// the list's setting whatever was set on the item.
			EncodeHtml = CheckBoxList.EncodeHtml;
			base.PrepareControlHierarchy();
		}
		protected override string GetStartupScript() {
			return string.Empty;
		}
		public override void RegisterStyleSheets() {
		}
		public override void RegisterEditorIncludeScripts() {
		}
	}
	#endregion
	#region BootstrapItemsControl
	public abstract class BootstrapItemsControl<T> : ItemsControl<T> {
		protected abstract void OnCreatingMainContainerContent(WebControl mainContainer);
		protected List<WebControl> ColumnElements { get; private set; }
		protected WebControl ControlContainer { get; set; }
		public BootstrapItemsControl(List<T> items, int repeatColumns, RepeatDirection repeatDirection, RepeatLayout repeatLayout)
			: base(items, repeatColumns, repeatDirection, repeatLayout) {
		}
		/// <summary>
		/// Order matters: ItemControls must exist before CreateItems adds to it, and CreateItems
		/// needs ControlContainer, which CreateControlContainer sets.
		/// </summary>
		protected override void CreateControlHierarchy() {
			ItemControls = new Dictionary<int, Control>();
			CreateControlContainer();
			CreateItems();
			OnCreatingMainContainerContent(this);
		}
		private void CreateControlContainer() {
			ControlContainer = RenderUtils.CreateDiv();
			Controls.Add(ControlContainer);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(ColumnElements != null) {
				foreach(WebControl control in ColumnElements) {
					RenderUtils.AppendDefaultDXClassName(control, "column-element");
					// Only horizontal layouts get a min-width. Integer division gives 3 columns ->
					// "33%" and 4 -> "25%".
					if(RepeatDirection == RepeatDirection.Horizontal && RepeatColumns != 0) {
						int width = 100 / RepeatColumns;
						RenderUtils.SetStyleAttribute(control, "min-width", width + "%", "");
					}
				}
			}
		}
		protected override void PrepareItemControl(Control control, int index, T item) {
			base.PrepareItemControl(control, index, item);
		}
		/// <summary>
		/// Horizontal: one column div per item. Vertical: ceil(count / RepeatColumns) items per
		/// column, so 7 items in 3 columns gives 3 per column, in columns of 3, 3 and 1.
		/// </summary>
		protected void CreateItems() {
			ColumnElements = new List<WebControl>();
			int count = 0;
			WebControl columnElement = null;
			if(RepeatDirection == RepeatDirection.Horizontal) {
				foreach(T item in Items) {
					columnElement = RenderUtils.CreateDiv();
					ColumnElements.Add(columnElement);
					ControlContainer.Controls.Add(columnElement);
					CreateItemContent(columnElement, item, count++);
				}
			} else {
				double elementQuantity = Math.Ceiling((double)Items.Count / RepeatColumns);
				foreach(T item in Items) {
					if(count % elementQuantity == 0) {
						columnElement = RenderUtils.CreateDiv();
						ColumnElements.Add(columnElement);
						ControlContainer.Controls.Add(columnElement);
					}
					CreateItemContent(columnElement, item, count);
					count++;
				}
			}
		}
		protected void CreateItemContent(WebControl columnElement, T item, int index) {
			WebControl itemContainer = CreateItemContainer(columnElement);
			CreateItem(itemContainer, item, index);
		}
		/// <summary>
		/// A null item control is skipped, but its container div has already been added. Indices
		/// increase by one per item, so Dictionary.Add gets no duplicate keys.
		/// </summary>
		protected void CreateItem(WebControl itemContainer, T item, int index) {
			Control itemControl = CreateItemControl(index, item);
			if(itemControl != null) {
				itemContainer.Controls.Add(itemControl);
				ItemControls.Add(index, itemControl);
			}
		}
		protected WebControl CreateItemContainer(WebControl columnElement) {
			WebControl itemContainer = RenderUtils.CreateDiv();
			columnElement.Controls.Add(itemContainer);
			return itemContainer;
		}
		protected BootstrapFormLayout CreateFormLayout() {
			// Creates a form layout with a 12-column grid.
			return new BootstrapFormLayout() { ColCount = 12 };
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
	}
	#endregion
	#region BootstrapButtonListItemsControlBase
	public class BootstrapButtonListItemsControlBase<T> : BootstrapItemsControl<ListEditItem> where T : ASPxCheckListBase, IBootstrapListItemCaptionOwner {
		ASPxCheckListBase checkListBase;
		public BootstrapButtonListItemsControlBase(ASPxCheckListBase checkListBase, List<ListEditItem> items)
			: base(items, checkListBase.RepeatColumns, checkListBase.RepeatDirection, checkListBase.RepeatLayout) {
			this.checkListBase = checkListBase;
		}

		/// <summary>
		/// Casts the stored list to T on each access; the constructor takes an ASPxCheckListBase,
		/// so the cast fails if a list of another type was passed.
		/// </summary>
		public T CheckList { get { return (T)checkListBase; } }
		protected WebControl CaptionControl { get; set; }
		protected WebControl VCHiddenField { get; private set; }
		private Dictionary<int, WebControl> ItemImages { get; set; }
		protected override void ClearControlFields() {
			base.ClearControlFields();
			CaptionControl = null;
		}
		/// <summary>
		/// Called after the items are built, so the hidden field is added to the root after the
		/// item container.
		/// </summary>
		protected override void OnCreatingMainContainerContent(WebControl mainElement) {
			VCHiddenField = ListEditRenderUtils.CreateValueCarryingHiddenField(CheckList);
			mainElement.Controls.Add(VCHiddenField);
		}
		protected virtual bool HasImageControl(BootstrapListEditItem item) {
			// True only when the item has a non-empty IconCssClass.
			return !string.IsNullOrEmpty(item.IconCssClass);
		}
		protected override Control CreateItemControl(int index, ListEditItem item) {
			T checkList = CheckList;
			return checkList.CreateItemControl(index, item);
		}
		private void PrepareImageControl(int index, ListEditItem item) {
			if(ItemImages.ContainsKey(index)) {
				WebControl imageControl = ItemImages[index];
				string icon = ((BootstrapListEditItem)item).IconCssClass;
				T checkList = CheckList;
				Internal.BootstrapRenderUtils.PrepareIconControl(imageControl, icon, checkList.IsAccessibilityCompliantRender(), DesignMode);
			}
		}
	}
	#endregion
	#region RadioButtonControl
	[ToolboxItem(false)]
	public class BootstrapRadioButtonListItemControl : BootstrapRadioButton {
		public BootstrapRadioButtonListItemControl(BootstrapRadioButtonList radioButtonList) {
			RadioButtonList = radioButtonList;
			UsingInsideList = true;
		}
		protected internal override bool IsErrorFrameRequired {
			get { return false; }
		}
		protected BootstrapRadioButtonList RadioButtonList { get; private set; }
		/// <summary>
		/// EncodeHtml is taken from the radio button list before the base prepare, as the check box
		/// item control does.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			EncodeHtml = RadioButtonList.EncodeHtml;
			base.PrepareControlHierarchy();
		}
		public override void RegisterEditorIncludeScripts() {
		}
		protected override string GetStartupScript() {
			return string.Empty;
		}
		public override void RegisterStyleSheets() {
		}
	}
	#endregion
}
