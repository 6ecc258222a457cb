/*
 * Header filter popup settings for a card view grid under the Bootstrap renderer, matching the
 * base except that the collapse button and shadow options are hidden from the designer and markup
 * serialization while still reading and writing the base values.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls.WebParts;
using DevExpress.Utils.Design;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewHeaderFilterPopupSettings : CardViewHeaderFilterPopupSettings {
		public BootstrapCardViewHeaderFilterPopupSettings(ASPxCardView grid)
			: base(grid) {
		}

		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowCollapseButton { get { return base.ShowCollapseButton; } set { base.ShowCollapseButton = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
	}
}
