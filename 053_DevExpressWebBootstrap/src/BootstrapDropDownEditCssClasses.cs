/*
 * Defines the Bootstrap settings objects used by the editors and the form layout. These are: CSS
 * class sets that expose inherited class slots under editor-specific names; a name-to-type
 * registry that creates editor properties; validation, caption and help-text settings; and the
 * controls that render form layout item content. Most CSS members are get/set pairs over inherited
 * storage, and members that do not apply are hidden from designers and serialization. The tag box
 * class set also pushes extra classes into the client dictionary, picking a label suffix by render
 * option and Bootstrap version. Validation settings choose standalone or row-keyed behavior from
 * the owner's in-place mode. The layout container decides whether a single editor replaces its own
 * div.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Collections.Generic;
	using System.Drawing.Design;

	using DevExpress.Utils;
	using DevExpress.Utils.Extensions;
	using DevExpress.Web.Data;
	using DevExpress.Web.Internal;

	/// <summary>
	/// CSS class set created by BootstrapDropDownEdit.CssClasses, with that control passed as
	/// owner.
	/// </summary>
	public class BootstrapDropDownEditCssClasses : BootstrapButtonEditCssClasses {
		public BootstrapDropDownEditCssClasses(ASPxWebControl control) : base(control) { }

		/// <summary>
		/// Gets or sets the name of a CSS class applied to the Dropdown Edit control's root element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public override string Control {
			// Stored in the inherited DropDownEdit slot, so Control and DropDownEdit read and
			// write the same value.
			get { return DropDownEdit; }
			set { DropDownEdit = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied to the dropdown window element.
		/// </summary>
		[DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true)]
		public new string DropDownWindow {
			// Re-declared with new only to attach designer and localization attributes; the value
			// lives in the base.
			get { return base.DropDownWindow; }
			set { base.DropDownWindow = value; }
		}
		/// <summary>
		/// The CSS class of an icon displayed by an editor's dropdown button.
		/// </summary>
		[DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
		public new string IconDropDownButton {
			get { return base.IconDropDownButton; }
			set { base.IconDropDownButton = value; }
		}
	}
	/// <summary>
	/// Gives the tag box slots short names (Control, Input, Tag, TagRemoveButton) and hides
	/// inherited button members. The hidden members still forward to the base but do not appear in
	/// designers.
	/// </summary>
	public class BootstrapTagBoxCssClasses : BootstrapComboBoxCssClasses {
		public BootstrapTagBoxCssClasses(ASPxWebControl control) : base(control) { }

		/// <summary>
		/// Gets or sets the name of a CSS class applied to the control's root element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public string Control {
			get { return TagBox; }
			set { TagBox = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied to the input element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public string Input {
			get { return TagBoxInput; }
			set { TagBoxInput = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied to a tag element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public string Tag {
			get { return TagBoxTag; }
			set { TagBoxTag = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied to a tag's Remove button element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public string TagRemoveButton {
			get { return TagBoxTagRemoveButton; }
			set { TagBoxTagRemoveButton = value; }
		}
		/// <summary>
		/// The CSS class of an icon displayed by the Tag Box control's Remove Tag button.
		/// </summary>
		[DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
		public new string IconTagRemoveButton {
			get { return base.IconTagRemoveButton; }
			set { base.IconTagRemoveButton = value; }
		}
		/// <summary>
		/// Button, ClearButton, IconClearButton, IconDropDownButton and IconEllipsis stay readable
		/// and writable in code but are hidden from the property grid, IntelliSense and
		/// serialization.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string Button {
			get { return base.Button; }
			set { base.Button = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ClearButton {
			get { return base.ClearButton; }
			set { base.ClearButton = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string IconClearButton {
			get { return base.IconClearButton; }
			set { base.IconClearButton = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string IconDropDownButton {
			get { return base.IconDropDownButton; }
			set { base.IconDropDownButton = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string IconEllipsis {
			get { return base.IconEllipsis; }
			set { base.IconEllipsis = value; }
		}
		/// <summary>
		/// Extends the base client dictionary with three tag entries. When the owner is a
		/// BootstrapTagBox, the tag class also gets the Bootstrap label class with a color suffix
		/// taken from SettingsBootstrap.TagRenderOption.
		/// </summary>
		protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
			base.PopulateClientCssClasses(dictionary);
			var tagCssClass = GetTagCssClass();
			var tagBox = OwnerControl as BootstrapTagBox;
			if (tagBox != null) {
				var renderElement = Internal.BootstrapRenderElement.Label;
				var renderOption = tagBox.SettingsBootstrap.TagRenderOption;
				var isBs3 = Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3;
				// Example: with TagRenderOption Default under Bootstrap 4, the suffix is
				// "-secondary". With any other option, or under Bootstrap 3 even for Default, the
				// suffix comes from RenderOptionClassSuffixes, which therefore needs an entry for
				// Default as well.
				var renderOptionSuffix = (renderOption != BootstrapRenderOption.Default || isBs3) ? Internal.BootstrapRenderUtils.RenderOptionClassSuffixes[renderOption] : "-secondary";
				// The label element class and the suffix join into one class name, which is then
				// appended after a space to the tag's own class.
				tagCssClass = tagCssClass + " " + Internal.BootstrapRenderUtils.RenderElementCssClasses[renderElement] + renderOptionSuffix;
			}
			// The tg entry is added whether or not the owner is a BootstrapTagBox; without one, it
			// holds only GetTagCssClass(). Dictionary.Add throws ArgumentException if the base
			// call already added any of these keys.
			dictionary.Add("tg", tagCssClass);
			dictionary.Add("tgrmv", GetTagRemoveButtonCssClass());
			dictionary.Add("itgrmv", GetIconTagRemoveButtonCssClass());
		}
	}
	/// <summary>
	/// Maps the generic Control slot to DateEdit and TimeSection to DateEditTimeSection. The other
	/// members only re-declare inherited slots to attach attributes.
	/// </summary>
	public class BootstrapDateEditCssClasses : BootstrapButtonEditCssClasses {
		public BootstrapDateEditCssClasses(ASPxWebControl control) : base(control) { }

		/// <summary>
		/// Gets or sets the name of a CSS class applied to the Date Edit control's element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public override string Control {
			get { return DateEdit; }
			set { DateEdit = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied to the dropdown calendar element.
		/// </summary>
		[DefaultValue(""), AutoFormatEnable, Localizable(false), NotifyParentProperty(true)]
		public new string Calendar {
			get { return base.Calendar; }
			set { base.Calendar = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied the Date Edit control's time section element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public string TimeSection {
			get { return DateEditTimeSection; }
			set { DateEditTimeSection = value; }
		}
		/// <summary>
		/// Gets or sets the name of a CSS class applied the Date Edit control's time edit element.
		/// </summary>
		[
		AutoFormatEnable, DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
		public new string TimeEdit {
			get { return base.TimeEdit; }
			set { base.TimeEdit = value; }
		}
		/// <summary>
		/// The CSS class of an icon displayed by the dropdown button.
		/// </summary>
		[DefaultValue(""), Localizable(false), NotifyParentProperty(true), AutoFormatEnable]
		public new string IconDropDownButton {
			get { return base.IconDropDownButton; }
			set { base.IconDropDownButton = value; }
		}
	}
}
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;

	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	/// <summary>
	/// Maps editor names to Bootstrap properties types and creates properties instances from a name
	/// or from a data type.
	/// </summary>
	public static class BootstrapEditRegistrationInfo {
		internal const string DefaultEditor = @"TextBox";
		
		/// <summary>
		/// Filled by RegisterEditors on the first read of Editors and reused after that.
		/// </summary>
		static Dictionary<string, Type> editors;
		public static Dictionary<string, Type> Editors {
			get {
				if (editors == null)
					editors = RegisterEditors();
				return editors;
			}
		}
		/// <summary>
		/// Returns null for an unregistered name. Otherwise it creates the instance through
		/// Activator, which needs a public parameterless constructor on the registered type.
		/// </summary>
		public static EditPropertiesBase CreateProperties(string editType) {
			Type type = GetEditType(editType);
			if (type == null)
				return null;
			return Activator.CreateInstance(type) as EditPropertiesBase;
		}
		/// <summary>
		/// Nullable wrappers are stripped first. Example: DateTime? becomes DateTime and maps to
		/// DateEdit, bool? maps to CheckBox, and int? falls through to the TextBox default.
		/// </summary>
		public static EditPropertiesBase CreatePropertiesByDataType(Type type) {
			type = ReflectionUtils.StripNullableType(type);
			if (type == typeof(DateTime))
				return CreateProperties("DateEdit");
			if (type == typeof(bool))
				return CreateProperties("CheckBox");
			return CreateProperties(DefaultEditor);
		}
		/// <summary>
		/// The TextBox key comes from the DefaultEditor constant, so changing that constant changes
		/// both the key and the fallback used by CreatePropertiesByDataType.
		/// </summary>
		static Dictionary<string, Type> RegisterEditors() {
			return new Dictionary<string, Type>() {
				{ DefaultEditor, typeof(BootstrapTextBoxProperties) },
				{ "ButtonEdit", typeof(BootstrapButtonEditProperties) },
				{ "CheckBox", typeof(BootstrapCheckBoxProperties) },
				{ "ComboBox", typeof(BootstrapComboBoxProperties) },
				{ "Memo", typeof(BootstrapMemoProperties) },
				{ "DateEdit", typeof(BootstrapDateEditProperties) }
			};
		}
		/// <summary>
		/// An unknown name returns null. A null name throws ArgumentNullException from the
		/// dictionary lookup.
		/// </summary>
		public static Type GetEditType(string editType) {
			if (!Editors.ContainsKey(editType)) return null;
			return Editors[editType] as Type;
		}
		/// <summary>
		/// Linear search that compares exact runtime types, so a subclass of a registered
		/// properties type yields an empty string, as does a null argument.
		/// </summary>
		public static string GetEditName(EditPropertiesBase properties) {
			if(properties == null) return string.Empty;
			foreach(var editor in Editors) {
				if(editor.Value.Equals(properties.GetType()))
					return editor.Key;
			}
			return string.Empty;
		}
	}

	/// <summary>
	/// Bootstrap validation settings: the error icon is set through a CSS class, the default
	/// display mode is ImageWithTooltip, and the layout-related members are hidden.
	/// </summary>
	public class BootstrapEditorValidationSettings : ValidationSettings {
		/// <summary>
		/// Chooses the settings type from the owner. A BootstrapBinaryImage gets the base binary
		/// image settings. An ASPxEdit whose InplaceMode is None gets standalone settings. Anything
		/// else, including in-place editors and non-editor owners, gets the row-keyed grid mode
		/// subclass.
		/// </summary>
		protected internal static new ValidationSettings CreateBootstrapValidationSettings(IPropertiesOwner owner) {
			var binaryImage = owner as BootstrapBinaryImage;
			if (binaryImage != null)
				return ValidationSettings.CreateBinaryImageValdationSettings(binaryImage);
			var editor = owner as ASPxEdit;
			bool isEditorMode = editor != null && editor.InplaceMode == EditorInplaceMode.None;
			return isEditorMode
				? new BootstrapEditorValidationSettings(owner)
				: (ValidationSettings)new BootstrapGridModeValidationSettings(owner);
		}
		protected internal BootstrapEditorValidationSettings(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// Gets or sets the CSS class of the error icon.
		/// </summary>
		[DefaultValue(""), NotifyParentProperty(true), Localizable(false), AutoFormatDisable]
		public string ErrorIconCssClass {
			// Reads and writes the sprite CSS class of the hidden ErrorImage, so the icon is
			// styled by class name rather than by image URL.
			get { return ErrorImage.SpriteProperties.CssClass; }
			set { ErrorImage.SpriteProperties.CssClass = value; }
		}

		/// <summary>
		/// Gets or sets a value that specifies how an error message is displayed within the editor's error frame.
		/// </summary>
		[DefaultValue(ErrorDisplayMode.ImageWithTooltip)]
		public override ErrorDisplayMode ErrorDisplayMode {
			// Stored through the enum property helpers with ImageWithTooltip as the default. The
			// setter then calls Changed() so the owner is notified of the new value.
			get { return (ErrorDisplayMode)GetEnumProperty("ErrorDisplayMode", ErrorDisplayMode.ImageWithTooltip); }
			set {
				SetEnumProperty("ErrorDisplayMode", ErrorDisplayMode.ImageWithTooltip, value);
				Changed();
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Display Display {
			get { return base.Display; }
			set { base.Display = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ErrorTextPosition ErrorTextPosition {
			get { return base.ErrorTextPosition; }
			set { base.ErrorTextPosition = value; }
		}
		[PersistenceMode(PersistenceMode.Attribute), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ErrorFrameStyle ErrorFrameStyle {
			get { return base.ErrorFrameStyle; }
		}
		[PersistenceMode(PersistenceMode.Attribute), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties ErrorImage {
			get { return base.ErrorImage; }
		}

		/// <summary>
		/// Variant for in-place editing that keeps error text apart per edited row.
		/// </summary>
		class BootstrapGridModeValidationSettings : BootstrapEditorValidationSettings {
			public BootstrapGridModeValidationSettings(IPropertiesOwner owner) : base(owner) { }

			internal override int EditingRowVisibleIndex { get; set; }

			protected override string GetErrorTextContextKey(ASPxEdit owner) {
				string result = base.GetErrorTextContextKey(owner);
				// A negative index leaves the base key unchanged. Example: with index 3, the key
				// becomes the base key followed by "_Row3", so rows 3 and 4 do not share error
				// text.
				if (EditingRowVisibleIndex >= 0)
					result += "_Row" + EditingRowVisibleIndex;
				return result;
			}
		}
	}

	/// <summary>
	/// Caption settings that add a Bootstrap position, a public ShowColon and a Hidden flag on top
	/// of the base caption settings.
	/// </summary>
	public class BootstrapEditorCaptionSettingsBase : CaptionSettingsBase {
		public BootstrapEditorCaptionSettingsBase(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// Specifies the position of a caption relative to the editor.
		/// </summary>
		[DefaultValue(BootstrapCaptionPosition.Before), AutoFormatEnable, NotifyParentProperty(true)]
		public BootstrapCaptionPosition Position {
			get { return (BootstrapCaptionPosition)GetEnumProperty("Position", BootstrapCaptionPosition.Before); }
			set { SetEnumProperty("Position", BootstrapCaptionPosition.Before, value); }
		}
		/// <summary>
		/// Specifies whether the colon sign is displayed after the caption text.
		/// </summary>
		[DefaultValue(true), AutoFormatEnable, NotifyParentProperty(true)]
		public bool ShowColon {
			get { return ShowColonInternal; }
			set { ShowColonInternal = value; }
		}
		/// <summary>
		/// Specifies whether the caption is hidden.
		/// </summary>
		[DefaultValue(false), AutoFormatEnable, Category("Appearance"), NotifyParentProperty(true)]
		public bool Hidden {
			get { return GetBoolProperty("Hidden", false); }
			set { SetEnumProperty("Hidden", false, value); }
		}

		/// <summary>
		/// Copies Hidden and Position after the base copy, and only when the source is also a
		/// Bootstrap caption settings object; other sources leave these two values as they were.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var bootstrap = source as BootstrapEditorCaptionSettingsBase;
			if (bootstrap != null) {
				Hidden = bootstrap.Hidden;
				Position = bootstrap.Position;
			}
		}
	}
	/// <summary>
	/// Makes the required mark, optional mark and required mark display mode public by forwarding
	/// to the inherited internal members.
	/// </summary>
	public class BootstrapEditorCaptionSettings : BootstrapEditorCaptionSettingsBase {
		public BootstrapEditorCaptionSettings(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// Specifies the text of the required mark displayed by the editor caption.
		/// </summary>
		[AutoFormatEnable, Localizable(true), NotifyParentProperty(true), DefaultValue("*")]
		public string RequiredMark {
			get { return RequiredMarkInternal; }
			set { RequiredMarkInternal = value; }
		}
		/// <summary>
		/// Specifies the text of the optional mark displayed by the editor caption.
		/// </summary>
		[AutoFormatEnable, Localizable(true), NotifyParentProperty(true), DefaultValue("(optional)")]
		public string OptionalMark {
			get { return OptionalMarkInternal; }
			set { OptionalMarkInternal = value; }
		}
		/// <summary>
		/// Gets or sets the required mark display mode.
		/// </summary>
		[AutoFormatDisable, DefaultValue(EditorRequiredMarkMode.Auto), NotifyParentProperty(true)]
		public EditorRequiredMarkMode RequiredMarkDisplayMode {
			get { return RequiredMarkDisplayModeInternal; }
			set { RequiredMarkDisplayModeInternal = value; }
		}

	}

	/// <summary>
	/// Help text settings with position, alignment and popup margins hidden; they still forward to
	/// the base.
	/// </summary>
	public class BootstrapTextEditHelpSettings : TextEditHelpTextSettings {
		public BootstrapTextEditHelpSettings(IPropertiesOwner owner) : base(owner) { }

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextPosition Position {
			get { return base.Position; }
			set { base.Position = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextHorizontalAlign HorizontalAlign {
			get { return base.HorizontalAlign; }
			set { base.HorizontalAlign = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new HelpTextVerticalAlign VerticalAlign {
			get { return base.VerticalAlign; }
			set { base.VerticalAlign = value; }
		}
		[PersistenceMode(PersistenceMode.Attribute), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Margins PopupMargins {
			get { return base.PopupMargins; }
			set { base.PopupMargins = value; }
		}
	}

	/// <summary>
	/// Base for controls rendering a form layout item's content. It keeps the item and reaches the
	/// owning BootstrapFormLayout through a cast of the item's FormLayout.
	/// </summary>
	public abstract class BootstrapLayoutItemControlBase : ASPxInternalWebControl {
		public BootstrapLayoutItemControlBase(LayoutItemBase layoutItem) {
			LayoutItem = layoutItem;
		}

		public LayoutItemBase LayoutItem { get; set; }
		public BootstrapFormLayout FormLayout { get { return (BootstrapFormLayout)LayoutItem.FormLayout; } }
		public BootstrapFormLayoutItemCssClasses ItemCssClasses {
			get {
				// Items that do not implement IBootstrapLayoutItem get the shared empty class set,
				// so this property never returns null.
				if(LayoutItem is Internal.IBootstrapLayoutItem) {
					return ((Internal.IBootstrapLayoutItem)LayoutItem).CssClasses;
				}
				return emptyCssClasses;
			}
		}

		/// <summary>
		/// Empty override, so this class and its subclasses start from no base hierarchy
		/// preparation.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			
		}

		/// <summary>
		/// A single instance shared by all items without their own CSS classes.
		/// </summary>
		static BootstrapFormLayoutItemCssClasses emptyCssClasses = new BootstrapFormLayoutItemCssClasses();
	}

	/// <summary>
	/// Div that holds an item's nested controls. When the content is a lone editor, that editor
	/// takes the div's place and receives its classes.
	/// </summary>
	public class BootstrapLayoutItemNestedControlsContainer : BootstrapLayoutItemControlBase {
		public BootstrapLayoutItemNestedControlsContainer(LayoutItem layoutItem)
			: base(layoutItem) {
		}

		public new LayoutItem LayoutItem { get { return (LayoutItem)base.LayoutItem; } }
		protected ContentControl ContentControl {
			// The first child, when it is a ContentControl; otherwise null, including when there
			// are no children.
			get { return Controls.Count > 0 ? Controls[0] as ContentControl : null; }
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		/// <summary>
		/// With a lone editor, the div tag is not rendered, so the editor appears without a
		/// wrapper.
		/// </summary>
		protected override bool HasRootTag() {
			return GetInnerOnlyEditor() == null;
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			var innerEditor = GetInnerOnlyEditor();
			// Classes and cell style go on the lone editor when there is one, otherwise on this
			// div, so they always land on the element that is actually rendered.
			WebControl target = (innerEditor != null) ? (WebControl)innerEditor : this;
			target.AppendDefaultDXClassName(FormLayout.CssClasses.GetCssClassForRender("ItemControl"));
			target.AppendDefaultDXClassName(ItemCssClasses.Control);
			LayoutItem.NestedControlCellStyle.AssignToControl(target);

			if(HasFormControlStaticSelector(target)) {
				target.SetRenderElement(Internal.BootstrapRenderElement.FormControlStatic);
			}

			// Items without a caption get the no-caption marker class.
			if(!LayoutItem.HasCaption()) {
				target.AppendDefaultDXClassName("dxbs-fl-ctrl-nc");
			}
		}
		/// <summary>
		/// True only when the Bootstrap mode is above Bootstrap3 and the control is a check box,
		/// radio button, or one of their list variants.
		/// </summary>
		protected virtual bool HasFormControlStaticSelector(Control control) {
			return Internal.BootstrapRenderUtils.BootstrapMode > BootstrapMode.Bootstrap3
				&& (control is BootstrapCheckBox || control is BootstrapRadioButton || control is BootstrapCheckBoxList || control is BootstrapRadioButtonList);
		}
		/// <summary>
		/// Literal controls are skipped. Examples: [literal, editor, literal] returns the editor;
		/// [editor, editor] returns null; [literal, button] returns null; content with only
		/// literals, or no content control at all, returns null.
		/// </summary>
		protected virtual ASPxEdit GetInnerOnlyEditor() {
			if(ContentControl != null) {
				var editor = default(ASPxEdit);
				for (int i = 0; i < ContentControl.Controls.Count; i++) {
					if(ContentControl.Controls[i] is LiteralControl)
						continue;
					if(ContentControl.Controls[i] is ASPxEdit) {
						if(editor != null)
							return null;
						editor = (ASPxEdit)ContentControl.Controls[i];
						continue;
					}
					return null;
				}
				return editor;
			}
			return null;
		}
	}
}
