/*
 * Turns row delete, edit and insert off by default for the Bootstrap grid. Each GetDefault
 * override returns false, and each Allow property is re-declared with DefaultValue(false) so the
 * design-time default matches it. The property bodies only forward to the base implementation.
 */
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
    public class BootstrapGridViewDataSecuritySettings : ASPxGridViewDataSecuritySettings {
        public BootstrapGridViewDataSecuritySettings(ASPxGridView grid) : base(grid) { }

        /// <summary>
        /// Runtime counterpart of the DefaultValue(false) on AllowDelete. The two must stay in
        /// step, because serializers skip writing values equal to the declared default, and a
        /// mismatch would drop a real setting from markup.
        /// </summary>
        protected override bool GetDefaultAllowDelete() {
            return false;
        }
        [Description("Specifies whether row deletion is allowed in the grid.")]
        [DefaultValue(false)]
        public override bool AllowDelete {
            get { return base.AllowDelete; }
            set { base.AllowDelete = value; }
        }

        /// <summary>
        /// Same pairing as delete: this return value and AllowEdit's DefaultValue must change
        /// together.
        /// </summary>
        protected override bool GetDefaultAllowEdit() {
            return false;
        }
        [DefaultValue(false), Description("Specifies whether row editing is allowed in the grid.")]
        public override bool AllowEdit {
            get { return base.AllowEdit; }
            set { base.AllowEdit = value; }
        }

        /// <summary>
        /// Same pairing for insert with AllowInsert's DefaultValue.
        /// </summary>
        protected override bool GetDefaultAllowInsert() {
            return false;
        }
        [DefaultValue(false), Description("Specifies whether row inserting is allowed in the grid.")]
        public override bool AllowInsert {
            get { return base.AllowInsert; }
            set { base.AllowInsert = value; }
        }
    }
}
