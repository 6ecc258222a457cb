/*
 * Supporting server controls that the Bootstrap scheduler places around its resource navigator and
 * its status reporting. BootstrapSchedulerResourceSelector renders the navigator's Tokens mode and
 * takes every class string from the owning navigator's CssClassesTokens.
 * BootstrapSchedulerResourceNavigatorBlock creates the navigator with the ID "rn" and copies the
 * scheduler's pager and token class settings into it each time it prepares. The status info and
 * status info manager classes build fixed div and link structures with set IDs, apply Bootstrap
 * render elements, and register their own client scripts.
 */
using System.Web.UI;
using System.Drawing;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Controls;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
    /// <summary>
    /// Renders the token view of the resource navigator.
    /// </summary>
    public class BootstrapSchedulerResourceSelector : SchedulerResourceSelector<BootstrapSchedulerButton, BootstrapSchedulerButton, BootstrapPopupControl, BootstrapListBox> {
        public BootstrapSchedulerResourceSelector(BootstrapSchedulerResourceNavigator resNavigator) : base(resNavigator) { }

        /// <summary>
        /// The cast assumes the selector was created by BootstrapSchedulerResourceNavigator, which
        /// is the case through its CreateResourceSelector.
        /// </summary>
        protected BootstrapSchedulerResourceNavigator ResourceNavigator { get { return (BootstrapSchedulerResourceNavigator)base.ResourceNavigator; } }
        protected override WebControl CreateMainContainer() {
            // The selector itself serves as the main container, so no extra wrapper element is
            // added.
            return this;
        }
        protected override void PrepareControlHierarchy() {
            // The base runs first so the tokens container, popup and buttons exist before they are
            // styled.
            base.PrepareControlHierarchy();
            RenderUtils.AppendDefaultDXClassName(TokensContainer, "dxbs-sc-tokens");
            // The popup, list box, Apply and Cancel buttons are styled only when a popup exists.
            // ShowPopupBtn below is styled without a null check.
            if (PopupControl != null) {
                PopupControl.SettingsBootstrap.Sizing = BootstrapSizing.Large;
                PopupControl.CssClasses.Control = GetPopupClass();
                // This selector matches the class appended to ShowPopupBtn further down, so the
                // two strings must stay equal for that button to be linked to the popup.
                PopupControl.PopupElementCssSelector = ".dxbs-sc-showpopup-btn";

                ListBox.CssClasses.FilterEdit = ResourceNavigator.CssClassesTokens.GetTextBoxCssClassForRender();
                ListBox.CssClasses.Control = ResourceNavigator.CssClassesTokens.GetListBoxCssClassForRender();
                ListBox.CssClasses.Item = ResourceNavigator.CssClassesTokens.GetListBoxItemCssClassForRender();
                ApplyBtn.CssClasses.Control = GetBtnClass();
                CancelBtn.CssClasses.Control = GetBtnClass();
            }

            ShowPopupBtn.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            ShowPopupBtn.CssClasses.Control = GetBtnClass();
            ShowPopupBtn.CssClasses.Icon = GetShowPopupBtnImageClass();
            RenderUtils.AppendDefaultDXClassName(ShowPopupBtn, "dxbs-sc-showpopup-btn");
            // The show-more button is optional and styled only when present.
            if (ShowMoreBtn != null) {
                ShowMoreBtn.SettingsBootstrap.Sizing = BootstrapSizing.Small;
                ShowMoreBtn.CssClasses.Control = GetBtnClass();
            }
        }
        /// <summary>
        /// One class is shared by the Apply, Cancel, show-popup and show-more buttons. It is
        /// virtual, so a subclass can restyle all of them at once.
        /// </summary>
        protected virtual string GetBtnClass() {
            return ResourceNavigator.CssClassesTokens.GetButtonCssClassForRender();
        }
        protected virtual string GetPopupClass() {
            return ResourceNavigator.CssClassesTokens.GetPopupCssClassForRender();
        }
        protected virtual string GetShowPopupBtnImageClass() {
            return ResourceNavigator.CssClassesTokens.GetIconShowPopupCssClassForRender();
        }
        /// <summary>
        /// The expand and collapse icons come from the tokens show-more and show-less classes.
        /// </summary>
        protected override string GetExpandBtnImageClass() {
            return ResourceNavigator.CssClassesTokens.GetIconShowMoreCssClassForRender();
        }
        protected override string GetCollapseBtnImageClass() {
            return ResourceNavigator.CssClassesTokens.GetIconShowLessCssClassForRender();
        }
        protected override string GetTokenCloseBtnClass() {
            return ResourceNavigator.CssClassesTokens.GetIconTokenCloseCssClassForRender();
        }
        protected override string GetTokenClass() {
            return ResourceNavigator.CssClassesTokens.GetTokenCssClassForRender();
        }
    }

    /// <summary>
    /// A scheduler block that hosts the Bootstrap resource navigator.
    /// </summary>
    public class BootstrapSchedulerResourceNavigatorBlock : ResourceNavigatorBlock {
        public BootstrapSchedulerResourceNavigatorBlock(BootstrapScheduler scheduler) : base((ASPxScheduler.ASPxScheduler)scheduler) { }
        public BootstrapScheduler Scheduler {
            // Casts Owner, assuming the block was built for a BootstrapScheduler as the
            // constructor requires.
            get { return (BootstrapScheduler)Owner; }
        }
        protected BootstrapSchedulerResourceNavigator ResourceNavigator {
            get { return (BootstrapSchedulerResourceNavigator)base.ResourceNavigator; }
        }
        protected override ASPxResourceNavigator CreateResourceNavigator() {
            BootstrapSchedulerResourceNavigator res = new BootstrapSchedulerResourceNavigator();
            // A fixed ID keeps the navigator's client-side ID stable inside the scheduler.
            res.ID = "rn";
            return res;
        }
        protected internal override void PrepareControlHierarchyCore() {
            base.PrepareControlHierarchyCore();
            // The content control is first marked as a panel body and then as a default panel.
            BootstrapRenderUtils.SetRenderElement(ContentControl, BootstrapRenderElement.PanelBody);
            BootstrapRenderUtils.SetRenderElement(ContentControl, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);

            // Checked for null because the navigator may not exist when preparation runs. When it
            // does exist, Assign copies the scheduler-level class settings on every prepare.
            if (ResourceNavigator != null) {
                ResourceNavigator.CssClassesPager.Assign(Scheduler.CssClassesResourceNavigatorPager);
                ResourceNavigator.CssClassesTokens.Assign(Scheduler.CssClassesResourceNavigatorTokens);
            }
        }
    }

    /// <summary>
    /// A Bootstrap error area for the scheduler.
    /// </summary>
    public class BootstrapSchedulerStatusInfo : ASPxSchedulerStatusInfo, ISimpleRenderControl {
        /// <summary>
        /// A null scheduler is allowed; in that case the error class is skipped during preparation.
        /// </summary>
        public BootstrapSchedulerStatusInfo() : this(null) { }
        public BootstrapSchedulerStatusInfo(BootstrapScheduler scheduler) : base(scheduler) {
            Scheduler = scheduler;
        }
        protected BootstrapScheduler Scheduler { get; private set; }
        WebControl mainDiv;
        /// <summary>
        /// Only mainDiv is cleared; the base method is not called.
        /// </summary>
        protected override void ClearControlFields() {
            mainDiv = null;
        }
        protected override void CreateControlHierarchy() {
            mainDiv = RenderUtils.CreateDiv();
            mainDiv.ID = "mainDiv";
            Controls.Add(mainDiv);
        }
        /// <summary>
        /// mainDiv is passed false to RenderUtils.SetVisibility, then given a danger background.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            RenderUtils.SetVisibility(mainDiv, false, true);
            BootstrapRenderUtils.SetRenderElement(mainDiv, BootstrapRenderElement.Background, BootstrapRenderOption.Danger, false);
            // Bootstrap versions above v3 add light text and a panel body inside a panel. Version
            // 3 uses an alert plus a default panel instead.
            if (BootstrapRenderUtils.BootstrapMode > BootstrapVersion.v3) {
                BootstrapRenderUtils.SetRenderElement(mainDiv, BootstrapRenderElement.Text, BootstrapRenderOption.Light, false);
                BootstrapRenderUtils.SetRenderElement(mainDiv, BootstrapRenderElement.PanelBody, BootstrapRenderElement.Panel);
            } else {
                BootstrapRenderUtils.SetRenderElement(mainDiv, BootstrapRenderElement.Alert);
                BootstrapRenderUtils.SetRenderElement(mainDiv, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, true);
            }
            if (Scheduler != null) {
                RenderUtils.AppendDefaultDXClassName(mainDiv, Scheduler.CssClasses.GetErrorInformationCssClassForRender());
            }
        }
        protected override bool IsInsideRow() { return false; }
        /// <summary>
        /// Left empty, so no style sheets are registered from here.
        /// </summary>
        public override void RegisterStyleSheets() {
        }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            this.RegisterIncludeScript(typeof(BootstrapSchedulerStatusInfo), "DevExpress.Web.Bootstrap.Scripts.Scheduler.RelatedControls.StatusInfo.js");
        }
        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerStatusInfo>();
        }
    }
    /// <summary>
    /// Builds the content area for status messages, holding a subject, a detail-info link and a
    /// detail container.
    /// </summary>
    public class BootstrapSchedulerStatusInfoManager : ASPxSchedulerStatusInfoManager, ISimpleRenderControl {
        #region Fields
        WebControl contentDiv;
        WebControl subjectContainer;
        HyperLink showDetailInfoLink;
        WebControl detailInfoContainer;
        #endregion
        /// <summary>
        /// Only contentDiv is reset; the other three fields keep their references until
        /// CreateControlContentHierarchy replaces them.
        /// </summary>
        protected override void ClearControlFields() {
            contentDiv = null;
        }
        protected override void CreateOuterControlHierarchy() {
        }
        protected override void PrepareOuterControlHierarchy() {
        }
        /// <summary>
        /// IDs are assigned to the subject, detail and link controls after they are added to
        /// contentDiv.
        /// </summary>
        protected override void CreateControlContentHierarchy() {
            contentDiv = RenderUtils.CreateDiv();
            Controls.Add(contentDiv);
            contentDiv.ID = "contentDiv";

            subjectContainer = RenderUtils.CreateDiv();
            contentDiv.Controls.Add(subjectContainer);

            showDetailInfoLink = RenderUtils.CreateHyperLink(false, true);
            contentDiv.Controls.Add(showDetailInfoLink);

            detailInfoContainer = RenderUtils.CreateDiv();
            contentDiv.Controls.Add(detailInfoContainer);

            subjectContainer.ID = "subject";
            detailInfoContainer.ID = "detailInfo";
            showDetailInfoLink.ID = "detailInfoLink";
        }
        protected override void PrepareControlContentHierarchy() {
            // When the content is invisible, the whole content div is hidden and the remaining
            // preparation is skipped.
            if (IsContentInvisible()) {
                contentDiv.Visible = false;
                return;
            }
            RenderUtils.SetVisibility(detailInfoContainer, false, true);
            RenderUtils.SetVisibility(showDetailInfoLink, false, true);

            // The link text comes from the scheduler localizer, so it follows the current culture.
            showDetailInfoLink.Text = ASPxScheduler.Localization.ASPxSchedulerLocalizer.GetString(ASPxScheduler.Localization.ASPxSchedulerStringId.ShowDetailInformationLink);
            BootstrapRenderUtils.SetRenderElement(showDetailInfoLink, BootstrapRenderElement.PanelLink);
        }

        protected override bool HasRootTag() {
            return true;
        }

        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerStatusInfoManager>();
        }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            // The script is registered under typeof(BootstrapSchedulerStatusInfo) rather than this
            // class's own type.
            this.RegisterIncludeScript(typeof(BootstrapSchedulerStatusInfo), "DevExpress.Web.Bootstrap.Scripts.Scheduler.RelatedControls.StatusInfoManager.js");
        }
    }
}
