// Stand-in for the Bootstrap library's text box, memo and button editor controls and their editor css-class lookups, which fragment 053's editor render controls use
// (compiled into 053: they draw through 053's BootstrapTextBoxControl, BootstrapMemoControl and BootstrapButtonEditControl and 053's properties).
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>The classes of the editors' root elements and of the drop-down and tag parts, as rendered (the default class with the one set).</summary>
	public partial class BootstrapEditorCssClassesBase {
		protected internal string GetTextBoxCssClass() { return GetCssClassForRender("TextBox"); }
		protected internal string GetMemoCssClass() { return GetCssClassForRender("Memo"); }
		protected internal string GetButtonEditCssClass() { return GetCssClassForRender("ButtonEdit"); }
		protected internal string GetSpinEditCssClass() { return GetCssClassForRender("SpinEdit"); }
		protected internal string GetTimeEditCssClass() { return GetCssClassForRender("TimeEdit"); }
		protected internal string GetDropDownEditCssClass() { return GetCssClassForRender("DropDownEdit"); }
		protected internal string GetDropDownWindowCssClass() { return GetCssClassForRender("DropDownWindow"); }
		protected internal string GetTagCssClass() { return GetCssClassForRender("TagBoxTag"); }
		protected internal string GetTagRemoveButtonCssClass() { return GetCssClassForRender("TagBoxTagRemoveButton"); }
		protected internal string GetIconTagRemoveButtonCssClass() { return GetIconCssClassForRender("IconTagRemoveButton"); }
	}

	/// <summary>The settings of a Bootstrap text box: the Bootstrap caption and validation settings.</summary>
	public partial class BootstrapTextBoxProperties {
		public BootstrapTextBoxProperties() { }
		public BootstrapTextBoxProperties(IPropertiesOwner owner) : base(owner) { }
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)CaptionSettingsInternal; } }
		protected override CaptionSettingsBase CreateCaptionSettings() { return new BootstrapEditorCaptionSettings(this); }
		protected override DevExpress.Web.ValidationSettings CreateValidationSettings() { return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner); }
	}

	/// <summary>A text box drawn as a Bootstrap form control by 053's BootstrapTextBoxControl.</summary>
	public partial class BootstrapTextBox : ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		BootstrapEditorCssClasses cssClasses;
		public BootstrapTextBox() { LicenseUtils.ValidateLicense(typeof(BootstrapTextBox)); }
		public BootstrapEditorCssClasses CssClasses { get { return cssClasses ?? (cssClasses = new BootstrapEditorCssClasses(this)); } }
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		protected internal new BootstrapTextBoxProperties Properties { get { return (BootstrapTextBoxProperties)base.Properties; } }
		protected override EditPropertiesBase CreateProperties() { return new BootstrapTextBoxProperties(this); }
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		protected override Type GetLicenseType() { return typeof(BootstrapTextBox); }
		protected override void CreateControlHierarchy() { Controls.Add(new BootstrapTextBoxControl(this)); }
	}

	/// <summary>A memo drawn as a Bootstrap textarea by 053's BootstrapMemoControl, with 053's memo settings.</summary>
	public partial class BootstrapMemo : ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		BootstrapEditorCssClasses cssClasses;
		public BootstrapMemo() { LicenseUtils.ValidateLicense(typeof(BootstrapMemo)); }
		public BootstrapEditorCssClasses CssClasses { get { return cssClasses ?? (cssClasses = new BootstrapEditorCssClasses(this)); } }
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		protected internal new BootstrapMemoProperties Properties { get { return (BootstrapMemoProperties)base.Properties; } }
		protected override EditPropertiesBase CreateProperties() { return new BootstrapMemoProperties(this); }
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		protected override Type GetLicenseType() { return typeof(BootstrapMemo); }
		protected override void CreateControlHierarchy() { Controls.Add(new BootstrapMemoControl(this)); }
	}

	/// <summary>A button editor drawn as a Bootstrap input group by 053's BootstrapButtonEditControl, with 053's button editor settings.</summary>
	public partial class BootstrapButtonEdit : ISimpleRenderControl, IBootstrapEditorCssClassesOwner {
		BootstrapButtonEditCssClasses cssClasses;
		public BootstrapButtonEdit() { LicenseUtils.ValidateLicense(typeof(BootstrapButtonEdit)); }
		public BootstrapButtonEditCssClasses CssClasses { get { return cssClasses ?? (cssClasses = new BootstrapButtonEditCssClasses(this)); } }
		BootstrapEditorCssClassesBase IBootstrapEditorCssClassesOwner.CssClasses { get { return CssClasses; } }
		protected internal new BootstrapButtonEditProperties Properties { get { return (BootstrapButtonEditProperties)base.Properties; } }
		protected override EditPropertiesBase CreateProperties() { return new BootstrapButtonEditProperties(this); }
		public new BootstrapEditorCaptionSettings CaptionSettings { get { return Properties.CaptionSettings; } }
		public new BootstrapEditButtonCollection Buttons { get { return Properties.Buttons; } }
		public new BootstrapClearButton ClearButton { get { return Properties.ClearButton; } }
		protected override Type GetLicenseType() { return typeof(BootstrapButtonEdit); }
		protected override void CreateControlHierarchy() { Controls.Add(new BootstrapButtonEditControl(this)); }
	}

	/// <summary>The Bootstrap pager draws itself through 053's pager controls: a nav holding the list of page items.</summary>
	public partial class BootstrapPager : ISimpleRenderControl {
		protected override void CreateControlHierarchy() { Controls.Add(new BootstrapPagerMainControl(this)); }
	}

	/// <summary>The drop-down button of a Bootstrap drop-down editor: a Bootstrap button that toggles the editor's window.</summary>
	public class BootstrapDropDownButtonControl : BootstrapEditButtonControlBase {
		public BootstrapDropDownButtonControl(BootstrapDropDownButton button, BootstrapButtonEditCssClasses editorCssClasses, bool encodeHtml, ITemplate template)
			: base(button, editorCssClasses, encodeHtml, template, true) { }
		protected override string ButtonCssClass { get { return EditorCssClasses.GetEditButtonCssClass(); } }
		protected override string DefaultIconCssClass { get { return EditorCssClasses.GetDefaultCssClass("IconDropDownButton"); } }
		protected override string IconCssClass { get { return EditorCssClasses.IconDropDownButton; } }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Button, GetRenderOption(), false);
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.DropDownToggle);
		}
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>The class that marks the element a client widget is drawn into.</summary>
	public static class BootstrapTouchUICssClasses {
		public const string WidgetContainer = "dxbs-widget";
	}
}
