/*
 * Renders the range selector as a root div. CreateControlHierarchy adds the children, which are
 * the export button and export menu when export is enabled, followed by an empty container div.
 * PrepareControlHierarchy then copies the owner's attributes and visibility onto the root and
 * appends the CSS classes. It uses RangeSelectorContainer, which CreateControlHierarchy assigns,
 * so it must run after that method.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap
{
    internal class BootstrapRangeSelectorControl : ASPxInternalWebControl
    {
        protected BootstrapRangeSelector RangeSelector { get; private set; }
        WebControl RangeSelectorContainer { get; set; }

        public BootstrapRangeSelectorControl(BootstrapRangeSelector rangeSelector)
        {
            RangeSelector = rangeSelector;
        }

        protected override bool HasRootTag()
        {
            return true;
        }

        protected override HtmlTextWriterTag TagKey
        {
            get { return HtmlTextWriterTag.Div; }
        }

        protected override void CreateControlHierarchy()
        {
            base.CreateControlHierarchy();
            RangeSelectorContainer = RenderUtils.CreateDiv();

            // The export controls are added before the container, so they render ahead of it
            // inside the root div.
            if (RangeSelector.SettingsExport.Enabled)
            {
                Controls.Add(new BootstrapUIWidgetExportButtonControl(RangeSelector));
                Controls.Add(new BootstrapUIWidgetExportMenuControl(RangeSelector));
            }

            Controls.Add(RangeSelectorContainer);
        }

        protected override void PrepareControlHierarchy()
        {
            RenderUtils.AssignAttributes(RangeSelector, this);
            RenderUtils.SetVisibility(this, RangeSelector.IsClientVisible(), true);

            RenderUtils.AppendDefaultDXClassName(this, "dxbs-range-selector");
            // The "disabled" class is appended only while the owner is disabled.
            if (!RangeSelector.Enabled)
                RenderUtils.AppendDefaultDXClassName(this, "disabled");

            RenderUtils.AppendDefaultDXClassName(RangeSelectorContainer, "dxbs-widget-container");
            // The owner's own CssClass is appended after the built-in classes.
            RenderUtils.AppendDefaultDXClassName(this, RangeSelector.CssClass);

            // The container gets the no-title export class only when export is on and TitleText is
            // null or empty. For example, export enabled with TitleText "" adds the class, but a
            // title of "Sales" does not.
            if (RangeSelector.SettingsExport.Enabled && string.IsNullOrEmpty(RangeSelector.TitleText))
                RenderUtils.AppendDefaultDXClassName(RangeSelectorContainer, "dxbs-widget-export-notitle");
        }
    }
}
