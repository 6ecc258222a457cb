/*
 * Exposes the CSS class settings of a single card view column, kept under string keys in the
 * BootstrapCssClasses base. PopulateCssClassesList appends this class's Header key to the keys the
 * base registers.
 */
using System.ComponentModel;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewColumnCssClasses : BootstrapCssClasses {
        /// <summary>
        /// The column's card view is handed to the base, so a null column throws
        /// NullReferenceException.
        /// </summary>
        public BootstrapCardViewColumnCssClasses(CardViewColumn column)
            : base(column.CardView) {
        }
        [DefaultValue(""), AutoFormatEnable, NotifyParentProperty(true), Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a column header element.")]
        public string Header {
            get { return GetCssClass("Header"); }
            set { SetCssClass("Header", value); }
        }
        #region Obsolete members
        /// <summary>
        /// Hidden from designers, IntelliSense and serialization, but still reads and writes the
        /// base value.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        new public string Control {
            get { return base.Control; }
            set { base.Control = value; }
        }
        #endregion
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> { "Header" });
        }
    }
}
