/*
 * Renders a tabbed layout group through a BootstrapPageControl. CreateContentControls takes the
 * group's page control, adds it to the parent, sets its ID, turns off its view state, creates one
 * tab per visible item and merges the group's page control properties. Later,
 * PrepareControlHierarchy sets each tab's client visibility and applies the remaining settings.
 * ClearControlFields resets PageControl, and PrepareControlHierarchy skips that work while it is
 * null.
 */
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {

    public class BootstrapTabbedLayoutGroupControl : BootstrapLayoutGroupControlBase {
        public BootstrapTabbedLayoutGroupControl(TabbedLayoutGroup layoutGroup)
            : base(layoutGroup) {
        }
        protected TabbedLayoutGroup LayoutGroup { get { return (TabbedLayoutGroup)base.LayoutGroup; } }
        protected BootstrapFormTabbedLayoutGroupCssClasses CssClasses {
            get { return ((Internal.IBootstrapTabbedLayoutGroup)LayoutGroup).CssClasses; }
        }
        protected BootstrapTabbedLayoutGroupTabPageSettings SettingsTabPages {
            get { return ((Internal.IBootstrapTabbedLayoutGroup)LayoutGroup).SettingsTabPages; }
        }
        protected BootstrapPageControl PageControl { get; private set; }

        protected override void ClearControlFields() {
            base.ClearControlFields();
            PageControl = null;
        }
        protected override void CreateContentControls(Control parent) {
            // The page control belongs to the layout group and is reused; this control only hosts
            // it.
            PageControl = (BootstrapPageControl)LayoutGroup.PageControl;
            parent.Controls.Add(PageControl);
            ((Control)PageControl).ID = LayoutGroup.PageControlId;
            ((Control)PageControl).ViewStateMode = ViewStateMode.Disabled;

            PopulatePageControlTabPages(PageControl);
            // In design mode all properties are assigned; otherwise they are assigned property by
            // property.
            var assignMode = DesignMode ?
                DevExpress.Web.Internal.TabControlProperties.PropertiesAssignMode.All :
                DevExpress.Web.Internal.TabControlProperties.PropertiesAssignMode.PropertyByProperty;
            PageControl.Properties.Merge(LayoutGroup.PageControlProperties, assignMode);
        }
        /// <summary>
        /// Clears existing tabs first so repeated creation does not duplicate them. Each visible
        /// item becomes a tab whose name is item.Path and whose content is the control built by
        /// CreateLayoutControl. The child's view state follows the form layout's EnableViewState.
        /// </summary>
        void PopulatePageControlTabPages(BootstrapPageControl pageControl) {
            pageControl.TabPages.Clear();
            pageControl.TabPages.BeginUpdate();
            for(int i = 0; i < LayoutGroup.Items.GetVisibleItemCount(); i++) {
                LayoutItemBase item = LayoutGroup.Items.GetVisibleItemOrGroup(i);
                TabPage tabPage = pageControl.TabPages.Add(item.Caption, item.Path);
                BootstrapLayoutItemControlBase control = BootstrapFormLayoutRenderHelper.CreateLayoutControl(item);
                ((Control)control).ViewStateMode = ((Control)LayoutGroup.FormLayout).EnableViewState ? ViewStateMode.Enabled : ViewStateMode.Disabled;
                tabPage.Controls.Add(control);
            }
            pageControl.TabPages.EndUpdate();
        }

        /// <summary>
        /// Runs only after content controls exist; PageControl is null if they were not created or
        /// were cleared.
        /// </summary>
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(PageControl != null) {
                SetClientVisibleForTabPages(PageControl);
                PreparePageControl(PageControl);
            }
        }
        /// <summary>
        /// The active tab index is set only on the first request, so a postback keeps the tab the
        /// client chose. Outside design mode, properties are merged again with IfNotSet so values
        /// already set are kept. The client API is only ever switched on here, never off. A tab
        /// change calls the form layout's client RecreateAdaptivityCssRules with its ClientID.
        /// </summary>
        protected virtual void PreparePageControl(BootstrapPageControl pageControl) {
            if(!Page.IsPostBack) {
                ((ASPxTabControlBase)pageControl).ActiveTabIndex = LayoutGroup.ActiveTabIndex;
            }
            ((ASPxWebControl)pageControl).EncodeHtml = ((ASPxWebControl)FormLayout).EncodeHtml;
            if(!DesignMode) {
                pageControl.Properties.Merge(LayoutGroup.PageControlProperties, DevExpress.Web.Internal.TabControlProperties.PropertiesAssignMode.IfNotSet);
                ((ASPxTabControlBase)pageControl).EnableClientSideAPI |= ((ASPxWebControl)FormLayout).IsClientSideAPIEnabled();
                ((ASPxTabControlBase)pageControl).ClientSideEvents.ActiveTabChanged = string.Format("function(s,e) {{ {0}.RecreateAdaptivityCssRules(\"{1}\"); }}", FormLayout.GetClientObjectClassNameInternal(), ((Control)FormLayout).ClientID);
            }
            pageControl.SaveStateToCookies = SettingsTabPages.SaveStateToCookies;
            pageControl.SaveStateToCookiesID = SettingsTabPages.SaveStateToCookiesID;
            // Assign must come before the next line, or the copied classes would replace the Group
            // class set as Control.
            pageControl.CssClasses.Assign(CssClasses);
            pageControl.CssClasses.Control = CssClasses.Group;
        }
        /// <summary>
        /// Finds each tab by item.Path, so it depends on PopulatePageControlTabPages having named a
        /// tab for every currently visible item.
        /// </summary>
        protected void SetClientVisibleForTabPages(BootstrapPageControl pageControl) {
            for(int i = 0; i < LayoutGroup.Items.GetVisibleItemCount(); i++) {
                LayoutItemBase item = LayoutGroup.Items.GetVisibleItemOrGroup(i);
                TabPage tabPage = pageControl.TabPages.FindByName(item.Path);
                tabPage.ClientVisible = item.ClientVisible;
            }
        }
    }
}
