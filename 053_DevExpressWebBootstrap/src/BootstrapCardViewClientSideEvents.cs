/*
 * Re-declares the inherited customization-window close-up handler so designers, property grids and
 * IntelliSense hide it, while get and set still pass straight through to the base value.
 */
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Data;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewClientSideEvents : CardViewClientSideEvents {
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new string CustomizationWindowCloseUp {
			get {
				return base.CustomizationWindowCloseUp;
			}
			set {
				base.CustomizationWindowCloseUp = value;
			}
		}
	}
	
}
