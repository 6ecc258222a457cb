/*
 * CSS class names for a Bootstrap tabbed layout group. The set adds a "Group" key to the page
 * control classes and hides the inherited Control class from designers.
 * BootstrapTabbedLayoutGroupControl applies Group as the page control's root class.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapFormTabbedLayoutGroupCssClasses : BootstrapPageControlCssClasses {
        public BootstrapFormTabbedLayoutGroupCssClasses() : base(null) {}

        /// <summary>
        /// Hidden from designers; PreparePageControl overwrites the page control's Control class
        /// with Group.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Control { get { return base.Control; } set { base.Control = value; } }

        [
        NotifyParentProperty(true), DefaultValue(""), AutoFormatEnable, Localizable(false), Description("")
        ]
        public string Group { get { return GetCssClass("Group"); } set { SetCssClass("Group", value); } }

        /// <summary>
        /// The "Group" key is added after the base page control keys.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> { "Group" });
        }
    }
}
