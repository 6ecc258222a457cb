/*
 * Adapts the menu CSS class set for the scheduler by moving the Control property and the rendered
 * root class onto a separate MenuControl key. The inherited Menu property is hidden from the
 * designer, IntelliSense and serialization.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;

	public class BootstrapSchedulerMenuCssClasses : BootstrapMenuCssClasses {
		private const string MenuControlKey = "MenuControl";

		public BootstrapSchedulerMenuCssClasses(ASPxWebControl control) : base(control) { }


		[
		NotifyParentProperty(true),
		Description(""),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public override string Control {
			get { return GetCssClass(MenuControlKey); }
			set { SetCssClass(MenuControlKey, value); }
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string Menu {
			// The hiding property still forwards to the base property, so a reference typed as the
			// base class reaches the same value.
			get { return base.Menu; }
			set { base.Menu = value; }
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string>() { MenuControlKey });
		}

		protected internal override string GetControlCssClassForRender() {
			// The root class is resolved from MenuControlKey with both flags set, so it follows
			// what Control stores.
			return GetCssClassForRender(MenuControlKey, true, true);
		}
	}

}
