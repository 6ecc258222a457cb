/*
 * Turns card deletion, editing and inserting off by default for the Bootstrap card view. Each
 * permission is overridden only to restate its DefaultValue attribute as false. The paired
 * GetDefault method returns the same false, so the runtime default and the designer's default
 * agree.
 */
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewDataSecuritySettings : ASPxCardViewDataSecuritySettings {
        public BootstrapCardViewDataSecuritySettings(ASPxCardView grid) : base(grid) { }
        [DefaultValue(false), Description("Specifies whether card deletion is allowed in the Card View.")]
        public override bool AllowDelete {
            get { return base.AllowDelete; }
            set { base.AllowDelete = value; }
        }
        /// <summary>
        /// This value must stay equal to the DefaultValue attribute above; otherwise the designer
        /// would treat the real default as a change and persist it. The same holds for edit and
        /// insert.
        /// </summary>
        protected override bool GetDefaultAllowDelete() { return false; }
        [DefaultValue(false), Description("Specifies whether card editing is allowed in the Card View.")]
        public override bool AllowEdit {
            get { return base.AllowEdit; }
            set { base.AllowEdit = value; }
        }
        protected override bool GetDefaultAllowEdit() { return false; }
        [DefaultValue(false), Description("Specifies whether card inserting is allowed in the Card View.")]
        public override bool AllowInsert {
            get { return base.AllowInsert; }
            set { base.AllowInsert = value; }
        }
        protected override bool GetDefaultAllowInsert() { return false; }
    }
}
