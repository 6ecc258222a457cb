/*
 * Supplies the Bootstrap upload control's button settings and its CSS class table. The three
 * button property classes hide the inherited Image and ImagePosition settings from designers and
 * serialization. Each exposes IconCssClass, which reads and writes
 * Image.SpriteProperties.CssClass, so an icon is set by CSS class rather than by an image. The CSS
 * class type maps string keys to classes: public properties read and write entries by key, render
 * getters resolve the same keys, and the two Populate overrides add default values and register
 * the key names.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Browse button settings whose icon is chosen by CSS class through IconCssClass.
	/// </summary>
	public class BootstrapBrowseButtonProperties : BrowseButtonProperties {
		public BootstrapBrowseButtonProperties() { }
		public BootstrapBrowseButtonProperties(IPropertiesOwner owner) : base(owner) { }
		[DefaultValue(""), Category("Appearance"), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false)]
		public virtual string IconCssClass {
			// Both accessors go through the inherited Image object, so IconCssClass and the hidden
			// Image property share one stored value.
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		/// <summary>
		/// Kept for the base type but hidden from the property grid, IntelliSense and markup
		/// serialization, so page authors use IconCssClass instead.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ButtonImageProperties Image {
			get { return base.Image; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
	}
	/// <summary>
	/// Remove button settings; like the browse variant, the icon is exposed only as a CSS class.
	/// </summary>
	public class BootstrapRemoveButtonProperties : RemoveButtonProperties {
		public BootstrapRemoveButtonProperties(IPropertiesOwner owner)
			: base(owner)
		{
		}
		[DefaultValue(""), Category("Appearance"), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false)]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ImagePropertiesEx Image {
			get { return base.Image; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
	}
	/// <summary>
	/// Cancel button settings, built the same way as the remove button settings.
	/// </summary>
	public class BootstrapCancelButtonProperties: CancelButtonProperties {
		public BootstrapCancelButtonProperties(IPropertiesOwner owner)
			: base(owner)
		{
		}
		[DefaultValue(""), Category("Appearance"), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false)]
		public virtual string IconCssClass {
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override ImagePropertiesEx Image {
			get { return base.Image; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public override ImagePosition ImagePosition { get { return base.ImagePosition; } set { base.ImagePosition = value; } }
	}
	/// <summary>
	/// Each key used here must be spelled the same in the properties, the render getters,
	/// PopulateDefaultCssClasses and PopulateCssClassesList, or the lookups will not match.
	/// </summary>
	public class BootstrapUploadControlCssClasses : BootstrapCssClasses {
		/// <summary>
		/// Fixed class names for the control's parts. Of these, only ClearButton, DropZone and
		/// FileName are used as defaults in this class; HiddenSystemCssClass is appended by the
		/// hidden-UI renderer.
		/// </summary>
		public const string UploadControlSystemCssClass = "dxbs-uc";
		public const string ClearButtonSystemCssClass = "dxbs-clear-btn";
		public const string DropZoneSystemCssClass = "dxbs-drop-zone";
		public const string FileListSystemCssClass = "dxbs-file-list";
		public const string FileNameSystemCssClass = "dxbs-file-name";
		public const string ProgressBarDivSystemCssClass = "dxbs-bar-div";
		public const string ButtonSystemCssClass = "dxbs-btn";
		public const string InputSystemCssClass = "dxbs-input";
		public const string FakeInputSystemCssClass = "dxbs-fake-input";
		public const string HiddenSystemCssClass = "dxbs-hidden";
		public const string UploadInputs = "dxbs-inputs";
		public const string CommonError = "dxbs-common-error";
		public const string PlatformError = "dxbs-platform-error";
		public BootstrapUploadControlCssClasses(ASPxWebControl control)
			: base(control)
		{
		}
		/// <summary>
		/// Render getters go through GetCssClassForRender with the same keys as the public
		/// properties below, so the renderers read the stored entries.
		/// </summary>
		protected internal string GetClearButtonCssClass() { return GetCssClassForRender("ClearButton"); }
		protected internal string GetBrowseButtonCssClass() { return GetCssClassForRender("BrowseButton"); }
		protected internal string GetUploadButtonCssClass() { return GetCssClassForRender("UploadButton"); }
		protected internal string GetDropZoneCssClass() { return GetCssClassForRender("DropZone"); }
		protected internal string GetRemoveButtonCssClass() { return GetCssClassForRender("RemoveButton"); }
		protected internal string GetFileNameCssClass() { return GetCssClassForRender("FileName"); }
		/// <summary>
		/// Icon class for the clear button. If the page sets nothing, it starts from the Remove
		/// icon class set in PopulateDefaultCssClasses.
		/// </summary>
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesIconClearButton")]
		public string IconClearButton {
			get { return GetCssClass("IconClearButton"); }
			set { SetCssClass("IconClearButton", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesClearButton")]
		public string ClearButton {
			get { return GetCssClass("ClearButton"); }
			set { SetCssClass("ClearButton", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesBrowseButton")]
		public string BrowseButton {
			get { return GetCssClass("BrowseButton"); }
			set { SetCssClass("BrowseButton", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesUploadButton")]
		public string UploadButton {
			get { return GetCssClass("UploadButton"); }
			set { SetCssClass("UploadButton", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesRemoveButton")]
		public string RemoveButton {
			get { return GetCssClass("RemoveButton"); }
			set { SetCssClass("RemoveButton", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesDropZone")]
		public string DropZone {
			get { return GetCssClass("DropZone"); }
			set { SetCssClass("DropZone", value); }
		}
		[DefaultValue(""), NotifyParentProperty(true), AutoFormatEnable, LocalizableAttribute(false), DevExpressWebBootstrapLocalizedDescription("DevExpressWebBootstrapUploadControlBootstrapUploadControlCssClassesFileName")]
		public string FileName {
			get { return GetCssClass("FileName"); }
			set { SetCssClass("FileName", value); }
		}
		/// <summary>
		/// Calls the base first, then adds this control's four defaults. Dictionary.Add throws on a
		/// key that is already present, so none of these keys may also be added by the base.
		/// BrowseButton, UploadButton and RemoveButton get no default entry here.
		/// </summary>
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			cssClasses.Add("ClearButton", ClearButtonSystemCssClass);
			cssClasses.Add("DropZone", DropZoneSystemCssClass);
			cssClasses.Add("FileName", FileNameSystemCssClass);
			// The clear button's default icon is the class that BootstrapIconCssClasses returns
			// for BootstrapIcon.Remove, not a literal string.
			cssClasses.Add("IconClearButton", DevExpress.Web.Bootstrap.Internal.BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Remove));
		}
		/// <summary>
		/// Registers all seven keys that this class exposes, including the ones with no default.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string> { "ClearButton", "BrowseButton", "UploadButton", "DropZone", "RemoveButton", "FileName", "IconClearButton" });
		}
	}
}
