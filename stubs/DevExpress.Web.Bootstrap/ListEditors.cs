// Stand-in for the Bootstrap library's list-editor pieces that fragment 053's list editors use but its fragment lacks (radio button list settings, the tag box's tag element, list-editor css-class lookups); compiled into 053.
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>The classes of the list editors' root elements and of the check box and radio button icons, as rendered.</summary>
	public partial class BootstrapEditorCssClassesBase {
		protected internal string GetComboBoxCssClass() { return GetCssClassForRender("ComboBox"); }
		protected internal string GetTagBoxCssClass() { return GetCssClassForRender("TagBox"); }
		protected internal string GetListBoxCssClass() { return GetCssClassForRender("ListBox"); }
		protected internal string GetRadioButtonCssClass() { return GetCssClassForRender("RadioButton"); }
		protected internal string GetRadioButtonListCssClass() { return GetCssClassForRender("RadioButtonList"); }
		/// <summary>The icon class the editor's check mark or radio mark shows (none unless one is set).</summary>
		protected internal string GetIconCssClass() { return GetIconCssClassForRender("Icon"); }
	}

	/// <summary>The settings of a Bootstrap radio button list: the Bootstrap caption and validation settings.</summary>
	public partial class BootstrapRadioButtonListProperties {
		public BootstrapRadioButtonListProperties() { }
		public BootstrapRadioButtonListProperties(IPropertiesOwner owner) : base(owner) { }
		protected internal new BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)CaptionSettingsInternal; } }
		protected override CaptionSettingsBase CreateCaptionSettings() { return new BootstrapEditorCaptionSettings(this); }
		protected override DevExpress.Web.ValidationSettings CreateValidationSettings() { return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner); }
		protected override ListEditItemCollection CreateItems() { return new BootstrapListEditItemCollection(this); }
	}

	/// <summary>One tag of a tag box: its text and a remove button, drawn as a Bootstrap badge-like element.</summary>
	public class BootstrapTagControl : ASPxInternalWebControl {
		public BootstrapTagControl(string text, BootstrapEditorCssClassesBase cssClasses, BootstrapRenderOption renderOption) {
			Text = text;
			CssClasses = cssClasses;
			RenderOption = renderOption;
		}
		public string Text { get; private set; }
		protected BootstrapEditorCssClassesBase CssClasses { get; private set; }
		protected BootstrapRenderOption RenderOption { get; private set; }
		/// <summary>A disabled tag is drawn without its remove button working.</summary>
		public bool IsDisabled { get; set; }
		protected WebControl TextControl { get; private set; }
		protected WebControl RemoveButtonControl { get; private set; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Span; } }
		protected override void ClearControlFields() { TextControl = null; RemoveButtonControl = null; }
		protected override void CreateControlHierarchy() {
			TextControl = new WebControl(HtmlTextWriterTag.Span);
			TextControl.Controls.Add(new LiteralControl(Text));
			Controls.Add(TextControl);
			RemoveButtonControl = new WebControl(HtmlTextWriterTag.Span);
			Controls.Add(RemoveButtonControl);
		}
		protected override void PrepareControlHierarchy() {
			if(CssClasses != null) {
				RenderUtils.AppendDefaultDXClassName(this, CssClasses.GetTagCssClass());
				RenderUtils.AppendDefaultDXClassName(RemoveButtonControl, CssClasses.GetTagRemoveButtonCssClass());
				RenderUtils.AppendDefaultDXClassName(RemoveButtonControl, CssClasses.GetIconTagRemoveButtonCssClass());
			}
			BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.Badge, RenderOption);
			if(IsDisabled) {
				RenderUtils.AppendDefaultDXClassName(this, "disabled");
				RemoveButtonControl.Visible = false;
			}
		}
	}
}
