/*
 * Holds CSS class names for a Bootstrap form layout group, keyed by the strings "Group",
 * "GroupHeader" and "GroupContent". The inherited Control class is hidden from designers, and
 * PopulateCssClassesList appends the three keys after the base keys so they are handled with the
 * inherited ones.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapFormLayoutGroupCssClasses : BootstrapCssClasses {
        public BootstrapFormLayoutGroupCssClasses()
            : base(null) { }

        /// <summary>
        /// Hidden from designers and serialization but still forwarded to the base, so setting it
        /// in code keeps working.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Control { get { return base.Control; } set { base.Control = value; } }
        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false), Description("")
        ]
        public string Group { get { return GetCssClass("Group"); } set { SetCssClass("Group", value); } }

        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false), Description("")
        ]
        public string GroupHeader { get { return GetCssClass("GroupHeader"); } set { SetCssClass("GroupHeader", value); } }

        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false), Description("")
        ]
        public string GroupContent { get { return GetCssClass("GroupContent"); } set { SetCssClass("GroupContent", value); } }

        /// <summary>
        /// Base keys come first, then the three group keys in this fixed order.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> { "Group" });
            list.AddRange(new List<string> { "GroupHeader" });
            list.AddRange(new List<string> { "GroupContent" });
        }
    }
}
