/*
 * Adapts the pager's page-size selector settings for Bootstrap rendering. Two inherited options,
 * the drop-down image and the popup shadow, are hidden from the designer, from IntelliSense and
 * from serialization, but still read and write through to the base. The card view variant also
 * supplies its own list of default page sizes.
 */
using System.Web.UI;
using System.ComponentModel;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPageSizeItemSettings : PageSizeItemSettings {
		public BootstrapPageSizeItemSettings(IPropertiesOwner owner)
			: base(owner) { }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ButtonImageProperties DropDownImage {
			get { return base.DropDownImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowPopupShadow {
			get { return base.ShowPopupShadow; }
			set { base.ShowPopupShadow = value; }
		}
	}
	public class BootstrapCardViewPageSizeItemSettings : BootstrapPageSizeItemSettings {
		public BootstrapCardViewPageSizeItemSettings(IPropertiesOwner owner)
			: base(owner) { }
		protected override string[] GetDefaultPageSizeItems() {
			// The list includes 6, the flow layout's default of six cards per page, so the default
			// size is one of the choices.
			return new string[] { "3", "6", "12", "18", "30" };
		}
	}
}
