/*
 * Holds the Bootstrap card view data column's settings, created from the column adapter by
 * BootstrapCardViewColumn's settings factory. It re-declares two inherited DefaultBoolean options,
 * ellipsis in text and filter-control visibility, so designers and IntelliSense hide them, while
 * get and set pass through to the base.
 */
using System.Web.UI;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Utils;
using DevExpress.Data;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapCardViewColumnSettings : CardViewDataColumnSettings{
		/// <summary>
		/// Protected internal, so outside code gets instances only through the column's Settings
		/// property.
		/// </summary>
		protected internal BootstrapCardViewColumnSettings(GridDataColumnAdapter columnAdapter) 
			: base(columnAdapter) {
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new DefaultBoolean AllowEllipsisInText {
			get {
				return base.AllowEllipsisInText;
			}
			set {
				base.AllowEllipsisInText = value;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public new DefaultBoolean ShowInFilterControl {
			get {
				return base.ShowInFilterControl;
			}
			set {
				base.ShowInFilterControl = value;
			}
		}
	}
}
