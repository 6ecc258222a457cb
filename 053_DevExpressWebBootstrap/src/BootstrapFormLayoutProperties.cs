/*
 * Form layout settings for Bootstrap rendering. The constructor sets the column count to 12, and
 * the root group becomes a BootstrapLayoutGroup, which the typed Items getter casts to. Column
 * count and adaptivity settings are hidden from designers. LayoutType defaults to Horizontal,
 * caption alignment across all groups defaults to true, and Assign copies LayoutType from any
 * source that implements IBootstrapFormLayoutProperties.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapFormLayoutProperties : FormLayoutProperties, IBootstrapFormLayoutProperties {
        public BootstrapFormLayoutProperties(IPropertiesOwner owner)
            : base(owner) {
            // Goes through the hidden ColCount, then ColumnCount, to the base column count.
            ColCount = 12;
        }
        /// <summary>
        /// Items depends on this override: it casts the base Root to BootstrapLayoutGroup.
        /// </summary>
        protected override LayoutGroup CreateRootGroup() {
            return new BootstrapLayoutGroup(this);
        }
        #region Layout
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Layout"),
        NotifyParentProperty(true), AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), Description("")]
        public new BootstrapLayoutItemCaptionSettings SettingsItemCaptions { get { return (BootstrapLayoutItemCaptionSettings)base.SettingsItemCaptions; } }
        [
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), AutoFormatEnable,
        PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), Description("")]
        public new BootstrapLayoutItemCollection Items { get { return ((BootstrapLayoutGroup)base.Root).Items; } }

        /// <summary>
        /// Both ColCount and ColumnCount end at base.ColumnCount, so they always hold the same
        /// value.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new int ColCount { get { return ColumnCount; } set { ColumnCount = value; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new int ColumnCount { get { return base.ColumnCount; } set { base.ColumnCount = value; } }

        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public new FormLayoutAdaptivitySettings SettingsAdaptivity { get { return base.SettingsAdaptivity; }  }

        [
        Category("Layout"), DefaultValue(FormLayoutType.Horizontal), AutoFormatEnable, NotifyParentProperty(true), Description("")]
        public new FormLayoutType LayoutType { get { return (FormLayoutType)GetEnumProperty("LayoutType", FormLayoutType.Horizontal); } set { SetEnumProperty("LayoutType", FormLayoutType.Horizontal, value); } }

        [
        Category("Behavior"), DefaultValue(true), AutoFormatEnable, NotifyParentProperty(true), Description("")]
        public override bool AlignItemCaptionsInAllGroups { get { return base.AlignItemCaptionsInAllGroups; } set { base.AlignItemCaptionsInAllGroups = value; } }
        /// <summary>
        /// Supplies the base's default as true, which matches the DefaultValue(true) on
        /// AlignItemCaptionsInAllGroups.
        /// </summary>
        protected override bool DefaultAlignItemCaptionsInAllGroups { get { return true; } }
        #endregion

        /// <summary>
        /// Base properties are copied first; LayoutType is copied only when the source implements
        /// IBootstrapFormLayoutProperties, otherwise the current value is kept.
        /// </summary>
        public override void Assign(PropertiesBase source) {
            base.Assign(source);
            IBootstrapFormLayoutProperties properties = source as IBootstrapFormLayoutProperties;
            if(properties != null) {
                LayoutType = properties.LayoutType;
            }
        }
    }
}
