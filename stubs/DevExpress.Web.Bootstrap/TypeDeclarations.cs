// Stand-in for the outside Bootstrap controls library's classes that 053's callers use but its fragment lacks (pager, text box, memo, button edit, check-box list, grid css classes), drafted from the compiler's errors and reviewed; compiled into 053.
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class BootstrapButtonEdit : ASPxButtonEdit { }
	public partial class BootstrapCheckBoxList : ASPxCheckBoxList { }
	public partial class BootstrapDateEditControl { }
	/// <summary>The drop-down button of a Bootstrap drop-down editor, made by the editor's properties.</summary>
	public partial class BootstrapDropDownButton : DropDownButton {
		public BootstrapDropDownButton() { }
		public BootstrapDropDownButton(EditPropertiesBase owner) { Owner = owner; }
		protected EditPropertiesBase Owner { get; private set; }
	}
	public partial class BootstrapGridViewBandColumnCssClasses { }
	public partial class BootstrapGridViewBehaviorSettings : ASPxGridViewBehaviorSettings { }
	public partial class BootstrapGridViewCommandColumnCssClasses { }
	public partial class BootstrapGridViewEditorCssClasses { }
	public partial class BootstrapGridViewFormLayoutCssClasses { }
	public partial class BootstrapGridViewPagerCssClasses { }
	public partial class BootstrapGridViewTextSettings : ASPxGridViewTextSettings { }
	public partial class BootstrapImageEditProperties : ImageEditProperties { }
	public partial class BootstrapMemo : ASPxMemo { }
	/// <summary>The Bootstrap pager: the pager with its Bootstrap settings, css classes and pager settings.</summary>
	public partial class BootstrapPager : ASPxPagerBase {
		BootstrapPagerCssClasses cssClasses;
		BootstrapPagerBootstrapSpecificSettings settingsBootstrap;
		public BootstrapPagerCssClasses CssClasses { get { return cssClasses ?? (cssClasses = new BootstrapPagerCssClasses(this)); } }
		public BootstrapPagerBootstrapSpecificSettings SettingsBootstrap { get { return settingsBootstrap ?? (settingsBootstrap = new BootstrapPagerBootstrapSpecificSettings(this)); } }
		protected override PagerSettingsEx CreatePagerSettings() { return new BootstrapPagerSettings(this); }
	}
	public partial class BootstrapRadioButtonListProperties : RadioButtonListProperties { }
	public partial class BootstrapTextBox : ASPxTextBox { }
	public partial class BootstrapTextBoxProperties : TextBoxProperties { }
}
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	public partial class BSCalendarFastNav { }
	public partial class BSCardViewCardControlBase { }
	public partial class BSGridHeaderContentBase : ASPxInternalWebControl {
		protected virtual bool ShowFilterButton { get; set; }
		protected virtual bool IsFilterActive { get; set; }
		protected virtual string SortingDataToggle { get; set; }
		protected virtual string FilteringDataToggle { get; set; }
		protected virtual bool IsTextCellHasControls { get; set; }
		protected virtual bool NeedFixHeaderContentContainer { get; set; }
	}
	public partial class BSGridHeaderFilterPopup { }
	public partial class BSGridPager : BootstrapPager {
		/// <summary>Whether the pager adapts to narrow screens; a grid's pager asks its grid.</summary>
		protected virtual bool IsAdaptivityEnebled() { return false; }
	}
	public partial class BSGridTableCell { }
	public partial class BSGridViewTableRow { }
}
namespace DevExpress.Web.Bootstrap.Resources {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebBootstrapResourcesNamespace { }
}
namespace DevExpress.Web.Bootstrap.Client.Web {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebBootstrapClientWebNamespace { }
}
namespace DevExpress.Web.Bootstrap.Localization {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebBootstrapLocalizationNamespace { }
}
namespace DevExpress.Web.Bootstrap.Internal.LayoutBuilding {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebBootstrapInternalLayoutBuildingNamespace { }
}
namespace DevExpress.Web.Bootstrap.Rendering {
	// Marks the namespace that 053 imports.
	internal static class DevExpressWebBootstrapRenderingNamespace { }
}
