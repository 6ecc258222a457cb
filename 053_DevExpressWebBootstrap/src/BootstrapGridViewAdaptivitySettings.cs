/*
 * Narrows the grid's adaptivity settings to Bootstrap types. The overridden factory returns
 * BootstrapGridViewFormLayoutProperties, and the re-declared AdaptiveDetailLayoutProperties casts
 * the base value back to that type. HideDataCellsAtWindowInnerWidth forwards straight to the base
 * value but carries a Bootstrap resolution converter for design-time editing.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewAdaptivitySettings : ASPxGridViewAdaptivitySettings {
        public BootstrapGridViewAdaptivitySettings(ASPxGridView grid) : base(grid) { }

        [AutoFormatDisable, NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        Description("Provides access to the settings allowing you to customize the adaptive detail row layout.")]
        public new BootstrapGridViewFormLayoutProperties AdaptiveDetailLayoutProperties {
            // Throws InvalidCastException if the base property ever holds a form layout object of
            // another type.
            get { return (BootstrapGridViewFormLayoutProperties)base.AdaptiveDetailLayoutProperties; }
        }
        [AutoFormatDisable, DefaultValue(0), NotifyParentProperty(true), TypeConverter(typeof(BootstrapResolutionConverter)),
        Description("Gets or sets a value that defines the maximum browser window inner width when the grid hides its content when rendered.")]
        public new int HideDataCellsAtWindowInnerWidth
        {
            get { return base.HideDataCellsAtWindowInnerWidth; }
            set { base.HideDataCellsAtWindowInnerWidth = value; }
        }

        /// <summary>
        /// Overrides the base factory so that the layout properties it builds are of the Bootstrap
        /// type the getter above casts to.
        /// </summary>
        protected override GridViewFormLayoutProperties CreateEditFormLayoutProperties() {
            return new BootstrapGridViewFormLayoutProperties();
        }
    }
}
