/*
 * Holds the CSS class names used when rendering a Bootstrap popup: the root, the close button and
 * its icon, the header, content, footer and modal background. Every property stores its value in
 * the inherited key-based store under a string key equal to its own name. PopulateCssClassesList
 * registers those six keys after the base keys, and PopulateDefaultCssClasses seeds defaults for
 * only three of them: the root, the close button and the close icon.
 * BootstrapSchedulerPopupFormCssClasses derives from this class and moves Control to a different
 * key.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.Web.Bootstrap.Internal;

	public class BootstrapPopupControlCssClasses : BootstrapCssClasses {
		/// <summary>
		/// PopupSystemCssClass and PopupCloseButtonSystemCssClass serve as defaults in
		/// PopulateDefaultCssClasses below.
		/// </summary>
		public const string PopupSystemCssClass = "dxbs-popup";
		public const string PopupModalSystemCssClass = "dxbs-modal";
		public const string PopupDragSystemCssClass = "drag";
		public const string PopupCloseButtonSystemCssClass = "close-btn";

		public BootstrapPopupControlCssClasses(ASPxWebControl control) : base(control) { }

		/// <summary>
		/// CS0618, the warning for using an obsolete member, is turned off only around
		/// AutoFormatEnable on each property and restored right after it.
		/// </summary>
		[
		NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to the Close button element."),
		Localizable(false),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string CloseButton {
			get { return GetCssClass("CloseButton"); }
			set { SetCssClass("CloseButton", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		DefaultValue(""),
		Description("The CSS class of an icon displayed by to Popup Control's Close button."),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string IconClose {
			get { return GetCssClass("IconClose"); }
			set { SetCssClass("IconClose", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to the content container element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Content {
			get { return GetCssClass("Content"); }
			set { SetCssClass("Content", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to the footer element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Footer {
			get { return GetCssClass("Footer"); }
			set { SetCssClass("Footer", value); }
		}
		
		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to the header element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string Header {
			get { return GetCssClass("Header"); }
			set { SetCssClass("Header", value); }
		}

		[
		NotifyParentProperty(true),
		Localizable(false),
		Description("Gets or sets the name of a CSS class applied to the modal background element."),
		DefaultValue(""),
#pragma warning disable 0618
		AutoFormatEnable
#pragma warning restore 0618
		]
		public string ModalBackground {
			get { return GetCssClass("ModalBackground"); }
			set { SetCssClass("ModalBackground", value); }
		}

		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// The root default goes under the inherited ControlCssClassKey; Dictionary.Add throws
			// on a key already present, so the base must not seed that key too.
			cssClasses.Add(ControlCssClassKey, PopupSystemCssClass);
			cssClasses.Add("CloseButton", PopupCloseButtonSystemCssClass);
			// The close icon defaults to the class that BootstrapIconCssClasses returns for the
			// Remove glyph.
			cssClasses.Add("IconClose", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
		}

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// Content, Footer, Header and ModalBackground are listed but get no default entry
			// above.
			list.AddRange(new List<string>() { "CloseButton", "IconClose", "Content", "Footer", "Header", "ModalBackground" });
		}
	}
}
