/*
 * Builds the web control that picks resources: a main div holding a filter button, a token div
 * and, when tokens allow expansion, a "More" button, and outside design mode a popup holding a
 * list box with Apply and Cancel buttons in its footer. CreateControlHierarchy builds the children
 * and stores them in protected properties, PrepareControlHierarchy then configures them, and
 * ClearControlFields nulls them so the tree can be rebuilt. The base class sends the CSS classes
 * and the color flag to the client object. The concrete SchedulerResourceSelector fixes the
 * generic types, turns off postbacks, takes the navigator as skin owner and adds its CSS classes.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	using System;
	using System.Collections;
	using System.Collections.Generic;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxScheduler.Localization;
	using DevExpress.Web.Internal;
	using DevExpress.XtraScheduler;

	public abstract class SchedulerResourceSelectorBase : ASPxInternalWebControl {
		#region Properties
		/// <summary>
		/// The navigator is set once in the constructor and supplies the token settings, styles,
		/// images and the color flag that the selector reads.
		/// </summary>
		protected ASPxResourceNavigator ResourceNavigator { get; private set; }
		#endregion
		protected abstract string GetExpandBtnImageClass();
		protected abstract string GetCollapseBtnImageClass();
		protected abstract string GetTokenCloseBtnClass();
		protected abstract string GetTokenClass();
		protected SchedulerResourceSelectorBase(ASPxResourceNavigator resNavigator) {
			ResourceNavigator = resNavigator;
		}
		#region IClientControlProperties Members
		public void GetCreateClientObjectProperties(IDictionary properties) {
			// When color is not allowed, the key is left out entirely rather than added as false.
			if (ResourceNavigator.AllowSelectorShowResourceColor())
				properties.Add("showResourceColor", true);
			properties.Add("tokenClass", GetTokenClass());
			properties.Add("tokenCloseBtnClass", GetTokenCloseBtnClass());
			properties.Add("expandBtnImageClass", GetExpandBtnImageClass());
			properties.Add("collapseBtnImageClass", GetCollapseBtnImageClass());
		}
		#endregion
	}
	public abstract partial class SchedulerResourceSelector<TResourceNavigatorButton, TButton, TPopupControl, TListBox> : SchedulerResourceSelectorBase
		where TResourceNavigatorButton : ASPxButton, new()
		where TButton : ASPxButton, new()
		where TPopupControl : ASPxPopupControl, new()
		where TListBox : ASPxListBox, new() {
		#region Properties
		protected TPopupControl PopupControl { get; private set; }
		protected TListBox ListBox { get; private set; }
		protected TResourceNavigatorButton ShowMoreBtn { get; private set; }
		protected TResourceNavigatorButton ShowPopupBtn { get; private set; }
		protected TButton ApplyBtn { get; private set; }
		protected TButton CancelBtn { get; private set; }
		protected WebControl MainContainer { get; private set; }
		protected WebControl TokensContainer { get; private set; }
		#endregion

		protected SchedulerResourceSelector(ASPxResourceNavigator resNavigator)
			: base(resNavigator) {
		}
		#region Methods

		protected override void ClearControlFields() {
			PopupControl = null;
			ListBox = null;
			ShowMoreBtn = null;
			ShowPopupBtn = null;
			ApplyBtn = null;
			CancelBtn = null;
			MainContainer = null;
			TokensContainer = null;
		}
		protected override void CreateControlHierarchy() {
			MainContainer = CreateMainContainer();
			// ShowPopupBtn comes first, then the token div, then the optional More button, and
			// this sequence is the child order inside the main div.
			TokensContainer = RenderUtils.CreateDiv();
			ShowPopupBtn = CreateResourceNavigatorButton();
			ShowPopupBtn.ID = "ShowPopup";
			MainContainer.Controls.Add(ShowPopupBtn);
			MainContainer.Controls.Add(TokensContainer);
			// ShowMoreBtn stays null when ShowExpandButton is false, which is why every later use
			// of it checks for null.
			if (ResourceNavigator.Properties.SettingsTokens.ShowExpandButton) {
				ShowMoreBtn = CreateResourceNavigatorButton();
				MainContainer.Controls.Add(ShowMoreBtn);
				ShowMoreBtn.ID = "More";
			}
			// In design mode none of the popup pieces are created, so PopupControl, ListBox,
			// ApplyBtn and CancelBtn all stay null. The Prepare methods test only PopupControl
			// because the four are always created together.
			if (!DesignMode) {
				PopupControl = CreatePopupControl();
				ListBox = CreateListBox();
				ApplyBtn = CreateButton();
				CancelBtn = CreateButton();
				Controls.Add(PopupControl);
				PopupControl.Controls.Add(ListBox);
				PopupControl.ShowFooter = true;
				// The Template adds both footer buttons to the footer container when the popup
				// instantiates it, in Apply then Cancel sequence.
				PopupControl.FooterContentTemplate = new Template(ApplyBtn, CancelBtn);
				PopupControl.ID = "Popup";
				ApplyBtn.ID = "Apply";
				// PopupControl.ID is assigned just above, so the client names are built from the
				// popup's final ClientID with "_Apply" or "_Cancel" appended.
				ApplyBtn.ClientInstanceName = PopupControl.ClientID + "_Apply";
				CancelBtn.ID = "Cancel";
				CancelBtn.ClientInstanceName = PopupControl.ClientID + "_Cancel";
				ListBox.ID = "ListBox";
			}
		}
		protected virtual WebControl CreateMainContainer() {
			WebControl mainContainer = RenderUtils.CreateDiv();
			// The div is added to this control's Controls here, so a subclass that overrides this
			// must attach its container itself.
			Controls.Add(mainContainer);
			return mainContainer;
		}
		protected TResourceNavigatorButton CreateResourceNavigatorButton() {
			return new TResourceNavigatorButton();
		}
		protected TButton CreateButton() {
			return new TButton();
		}
		protected TListBox CreateListBox() {
			return new TListBox();
		}
		protected TPopupControl CreatePopupControl() {
			return new TPopupControl();
		}
		protected override void PrepareControlHierarchy() {
			// These steps run after CreateControlHierarchy and read the properties it set, so
			// calling them first would dereference null children.
			PrepareShowFilterPopupBtn();
			PrepareShowMoreBtn();
			PrepareFilterPopupControl();
		}
		protected virtual void PrepareShowFilterPopupBtn() {
			ShowPopupBtn.ToolTip = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Resources_ShowFilterWindow);
		}
		protected virtual void PrepareShowMoreBtn() {
			if (ShowMoreBtn != null) {
				// The More button is rendered hidden on the client, and only its tooltip is set
				// here.
				ShowMoreBtn.ClientVisible = false;
				ShowMoreBtn.ToolTip = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Caption_ShowMore);
			}
		}
		protected virtual void PrepareFilterPopupControl() {
			if (PopupControl != null) {
				PopupControl.EnableClientSideAPI = true;
				PopupControl.PopupAnimationType = AnimationType.Fade;
				PopupControl.CloseAnimationType = AnimationType.Fade;
				PopupControl.PopupHorizontalAlign = PopupHorizontalAlign.OutsideLeft;
				PopupControl.PopupVerticalAlign = PopupVerticalAlign.Below;
				// The popup is made modal only when the browser platform reports a mobile UI, and
				// it floats otherwise.
				PopupControl.Modal = ASPxWebControlBase.Browser.Platform.IsMobileUI;
				PopupControl.AllowDragging = true;
				PopupControl.ShowHeader = false;
				ApplyBtn.Text = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonOk);
				CancelBtn.Text = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_ButtonCancel);
				PrepareResourcesListBox();
			}
		}
		#endregion
		#region Template
		class Template : ITemplate {
			/// <summary>
			/// Holds the controls passed to the constructor, in order, until InstantiateIn moves
			/// them into the container.
			/// </summary>
			WebControl[] Content { get; set; }
			public Template(params WebControl[] content) {
				Content = content;
			}
			void ITemplate.InstantiateIn(Control container) {
				foreach (var control in Content) {
					container.Controls.Add(control);
				}
			}
		}
		#endregion
	}

	/// <summary>
	/// Binds the generic selector to the standard ResourceNavigatorButton, ASPxButton,
	/// ASPxPopupControl and ASPxListBox types.
	/// </summary>
	public class SchedulerResourceSelector : SchedulerResourceSelector<ResourceNavigatorButton, ASPxButton, ASPxPopupControl, ASPxListBox> {
		public SchedulerResourceSelector(ASPxResourceNavigator navigator)
			: base(navigator) {
		}
		#region Methods

		protected override void CreateControlHierarchy() {
			// The base call must run first because the child controls these settings go to are
			// created there. Making the navigator the ParentSkinOwner of each child lets it take
			// the navigator's skin.
			base.CreateControlHierarchy();
			if (ShowMoreBtn != null) {
				ShowMoreBtn.AutoPostBack = false;
				ShowMoreBtn.ParentSkinOwner = ResourceNavigator;
			}
			ShowPopupBtn.AutoPostBack = false;
			ShowPopupBtn.ParentSkinOwner = ResourceNavigator;
			if (PopupControl != null) {
				PopupControl.AccessibilityCompliant = true;
				// Anchors the popup to the filter button through that button's ID, "ShowPopup".
				PopupControl.PopupElementID = ShowPopupBtn.ID;
				PopupControl.ParentSkinOwner = ResourceNavigator;
				ApplyBtn.AutoPostBack = false;
				ApplyBtn.ParentSkinOwner = ResourceNavigator;
				CancelBtn.AutoPostBack = false;
				CancelBtn.ParentSkinOwner = ResourceNavigator;
				ListBox.ParentSkinOwner = ResourceNavigator;
			}
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// Class names are added after base preparation, so they join whatever the base or the
			// styles have already set.
			RenderUtils.AppendDefaultDXClassName(MainContainer, "dxsc-resselector");
			RenderUtils.AppendDefaultDXClassName(TokensContainer, "dxsc-restokens");
		}
		protected override void PrepareShowFilterPopupBtn() {
			base.PrepareShowFilterPopupBtn();
			// The filter button takes the navigator's button style and its "Filter" image, and the
			// More button takes "MoreButton".
			PrepareResourceNavigatorButton(ShowPopupBtn, "Filter");
			RenderUtils.AppendDefaultDXClassName(ShowPopupBtn, "dxsc-filter-button");
		}
		protected override void PrepareShowMoreBtn() {
			base.PrepareShowMoreBtn();
			if (ShowMoreBtn != null) {
				PrepareResourceNavigatorButton(ShowMoreBtn, "MoreButton");
				RenderUtils.AppendDefaultDXClassName(ShowMoreBtn, "dxsc-more-button");
			}
		}
		protected override void PrepareFilterPopupControl() {
			base.PrepareFilterPopupControl();
			if (PopupControl != null) {
				// These popup settings are applied after the shared ones from the base method, so
				// any overlap resolves to the values set here.
				PopupControl.ShowSizeGrip = ShowSizeGrip.True;
				PopupControl.AllowResize = true;
				PopupControl.FooterStyle.HorizontalAlign = HorizontalAlign.Right;
				PopupControl.CssClass = "dxsc-respc";
			}
		}
		protected override void PrepareResourcesListBox() {
			base.PrepareResourcesListBox();
			// Stretches the list box to the popup's width, so resizing the popup through its grip
			// also resizes the list.
			ListBox.Width = Unit.Percentage(100);
		}
		protected void PrepareResourceNavigatorButton(ResourceNavigatorButton button, String imageName) {
			// The button style is copied, not shared, so later edits to the button do not reach
			// the navigator's styles.
			button.ControlStyle.CopyFrom(ResourceNavigator.Styles.GetButtonStyle());
			button.Image.Assign(ResourceNavigator.Images.GetImageProperties(Page, imageName));
		}
		#endregion

		protected override string GetExpandBtnImageClass() {
			return "dxsc-angle-down";
		}
		protected override string GetCollapseBtnImageClass() {
			return "dxsc-angle-up";
		}
		protected override string GetTokenCloseBtnClass() {
			return "dxsc-restoken-remove";
		}
		protected override string GetTokenClass() {
			return "";
		}
	}
}
