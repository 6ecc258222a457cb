/*
 * Holds the settings of a Bootstrap-styled combo box editor on top of the general combo box
 * settings it inherits. The base class builds its sub-objects through the protected Create*
 * factory methods; the overrides here return Bootstrap-specific types. The public `new` properties
 * then cast the inherited values back to those types, so each typed getter relies on its matching
 * factory override. Many inherited styling, popup and image members are redeclared only to hide
 * them from the designer, IntelliSense and markup persistence. Changing DropDownStyle resets the
 * inherited DataSecurityMode, and Assign copies the inherited state before the one setting
 * declared here.
 */
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Drawing.Design;
	using System.ComponentModel;
	using System.ComponentModel.Design;
	using System.Web.UI.HtmlControls;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Utils.Design;

	/// <summary>
	/// Every typed getter in this class casts an inherited value, so changing a Create* override to
	/// return a different type makes the matching getter throw InvalidCastException.
	/// </summary>
	public class BootstrapComboBoxProperties : ComboBoxProperties {
		/// <summary>
		/// Creates settings with no owner, such as standalone settings that are later filled
		/// through Assign.
		/// </summary>
		public BootstrapComboBoxProperties() : base() { }
		/// <summary>
		/// The owner is handed to the base class; CreateValidationSettings later reads it back
		/// through Owner.
		/// </summary>
		public BootstrapComboBoxProperties(IPropertiesOwner owner) : base(owner) { }

		/// <summary>
		/// The cast succeeds because CreateValidationSettings builds a
		/// BootstrapEditorValidationSettings. Because the property uses `new`, code holding a
		/// ComboBoxProperties reference still gets the base-typed property.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), Category("Validation"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Gets the editor's validation settings.")]
		public new BootstrapEditorValidationSettings ValidationSettings { get { return (BootstrapEditorValidationSettings)base.ValidationSettings; } }
		/// <summary>
		/// Paired with CreateHelpTextSettings, which builds the BootstrapTextEditHelpSettings this
		/// cast expects.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Description("Provides access to an editor's help text settings.")]
		public new BootstrapTextEditHelpSettings HelpTextSettings { get { return (BootstrapTextEditHelpSettings)base.HelpTextSettings; } }
		/// <summary>
		/// Paired with CreateClearButton; the cast assumes the base class stores the object that
		/// override returned.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the settings of the editor's Clear button."), MergableProperty(false)]
		public new BootstrapClearButton ClearButton { get { return (BootstrapClearButton)base.ClearButton; } }
		/// <summary>
		/// Paired with CreateDropDownButton, which builds a BootstrapDropDownButton.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets the settings of the editor's drop down button."), MergableProperty(false)]
		public new BootstrapDropDownButton DropDownButton { get { return (BootstrapDropDownButton)base.DropDownButton; } }
		/// <summary>
		/// Paired with CreateButtons. The Editor attribute names the design-time editor by a type
		/// string, so it is resolved only when a designer loads it and has no effect at run time.
		/// </summary>
		[AutoFormatDisable, Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"), NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Misc"), PersistenceMode(PersistenceMode.InnerProperty), MergableProperty(false), Description("Gets the collection of editor buttons.")]
		public new BootstrapEditButtonCollection Buttons { get { return (BootstrapEditButtonCollection)base.Buttons; } }
		/// <summary>
		/// No factory in this class creates the items, so this cast holds only while the inherited
		/// Items value is a BootstrapListEditItemCollection; any other type throws
		/// InvalidCastException here.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), Themeable(false), Description("Gets the collection of items displayed in the Combo Box editor's dropdown window.")]
		[PersistenceMode(PersistenceMode.InnerProperty), Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new BootstrapListEditItemCollection Items { get { return (BootstrapListEditItemCollection)base.Items; } }
		/// <summary>
		/// Reads Columns, which here resolves to the hidden `new Columns` below that returns
		/// base.Columns. Fields and Columns are therefore one collection seen under two types, and
		/// edits through either one show in the other.
		/// </summary>
		[AutoFormatDisable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), Themeable(false), Description("Provides access to a ComboBox's field collection.")]
		[PersistenceMode(PersistenceMode.InnerProperty), Editor("DevExpress.Web.Bootstrap.Design.BootstrapColumnsPropertiesCommonEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new BootstrapListBoxFieldCollection Fields { get { return (BootstrapListBoxFieldCollection)Columns; } }
		/// <summary>
		/// Has no storage of its own and reads and writes the inherited ImageUrlField. For example,
		/// setting IconCssClassField to "Icon" makes the hidden ImageUrlField return "Icon" as
		/// well.
		/// </summary>
		[AutoFormatDisable, Description("Gets or sets the data source field that provides the names of CSS classes that define images for the editor's items."), TypeConverter("DevExpress.Web.Design.EditPropertiesDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
		[DefaultValue(""), Themeable(false), NotifyParentProperty(true), Localizable(false), Category("Data")]
		public new string IconCssClassField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		/// <summary>
		/// Forwards straight to the base property; it is redeclared only to attach these designer
		/// attributes.
		/// </summary>
		[AutoFormatDisable, DefaultValue(""), NotifyParentProperty(true), Localizable(false), Themeable(false), Category("Data"), Description("Gets or sets the data source field that provides display texts for the editor's items."), TypeConverter("DevExpress.Web.Design.EditPropertiesDataSourceViewSchemaConverter, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
		public new string TextField { get { return base.TextField; } set { base.TextField = value; } }
		/// <summary>
		/// Forwards to base.TextFormatString; the attributes add the design-time format editor and
		/// mark the value as localizable.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), Category("Data"), Localizable(true), DefaultValue(""), Description("Gets or sets the pattern used to format the selected item's text displayed within the editor's edit box."), Editor("DevExpress.Web.Design.TextFormatStringUIEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing")]
		public new string TextFormatString { get { return base.TextFormatString; } set { base.TextFormatString = value; } }
		/// <summary>
		/// Forwards to the base property unchanged; DefaultBoolean.Default leaves the choice to the
		/// inherited logic.
		/// </summary>
		[DefaultValue(DefaultBoolean.Default), NotifyParentProperty(true), AutoFormatDisable, Themeable(false), Category("Behavior"), Description("Gets or sets a value that specifies whether client manipulations with the editor's list items (adding, deleting) should be synchronized with the server-side Items collection.")]
		public new DefaultBoolean EnableSynchronization { get { return base.EnableSynchronization; } set { base.EnableSynchronization = value; } }
		/// <summary>
		/// Declared only in this class, so base.Assign cannot copy it, which is why Assign copies
		/// it by hand. The getter falls back to true when no value is stored under the
		/// "DropDownAutoWidth" key.
		/// </summary>
		[AutoFormatEnable, DefaultValue(true), NotifyParentProperty(true), Category("Layout"), Description("Gets or sets a value that specifies whether the drop down window's width is calculated automatically.")]
		public bool DropDownAutoWidth { get { return GetBoolProperty("DropDownAutoWidth", true); } set { SetBoolProperty("DropDownAutoWidth", true, value); } }
		/// <summary>
		/// The DefaultValue attribute only tells the designer when to skip persisting the value.
		/// Setting the value goes through the base setter, whose change notification reaches the
		/// OnDropDownStyleChanged override below.
		/// </summary>
		[AutoFormatDisable, Category("Behavior"), DefaultValue(DropDownStyle.DropDownList), NotifyParentProperty(true), Description("Gets or sets a value that specifies the manner in which end users can change the edit value of the dropdown list editor.")]
		public new DropDownStyle DropDownStyle { get { return base.DropDownStyle; } set { base.DropDownStyle = value; } }
		/// <summary>
		/// The obsolete attribute is marked as an error, so any compiled reference to this member
		/// fails. The inherited value is still set internally through base.DataSecurityMode in
		/// OnDropDownStyleChanged.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DefaultValue(DataSecurityMode.Strict), NotifyParentProperty(true), Themeable(false), AutoFormatDisable, System.Obsolete("This property is now obsolete. Use the DropDownStyle property instead. Refer to http://www.vendor.example/bcid=BC4140 to learn more.", true), EditorBrowsable(EditorBrowsableState.Never)]
		public new DataSecurityMode DataSecurityMode { get { return base.DataSecurityMode; } set { base.DataSecurityMode = value; } }

		/// <summary>
		/// Persisted as inner markup, but protected internal, so only this assembly and derived
		/// classes can read it. The cast is backed by CreateCaptionSettings.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty)]
		protected internal BootstrapEditorCaptionSettings CaptionSettings { get { return (BootstrapEditorCaptionSettings)base.CaptionSettingsInternal; } }

		/// <summary>
		/// Unlike the other factories, which pass `this`, this one uses the static helper and hands
		/// it Owner. Owner is null when the parameterless constructor was used.
		/// </summary>
		protected override ValidationSettings CreateValidationSettings() {
			return BootstrapEditorValidationSettings.CreateBootstrapValidationSettings(Owner);
		}
		/// <summary>
		/// Builds the object that the HelpTextSettings getter casts back.
		/// </summary>
		protected override TextEditHelpTextSettings CreateHelpTextSettings() {
			return new BootstrapTextEditHelpSettings(this);
		}
		/// <summary>
		/// Builds the object that the CaptionSettings getter casts back from
		/// CaptionSettingsInternal.
		/// </summary>
		protected override CaptionSettingsBase CreateCaptionSettings() {
			return new BootstrapEditorCaptionSettings(this);
		}
		/// <summary>
		/// Builds the collection that the Buttons getter casts back.
		/// </summary>
		protected override EditButtonCollection CreateButtons() {
			return new BootstrapEditButtonCollection(this);
		}
		/// <summary>
		/// Builds the object that the ClearButton getter casts back.
		/// </summary>
		protected override ClearButton CreateClearButton() {
			return new BootstrapClearButton(this);
		}
		/// <summary>
		/// Qualified with its namespace to keep the return type apart from the DropDownButton
		/// property declared in this class.
		/// </summary>
		protected override DevExpress.Web.DropDownButton CreateDropDownButton() {
			return new BootstrapDropDownButton(this);
		}
		/// <summary>
		/// The explicit cast to IPropertiesOwner selects the constructor overload that takes an
		/// owner, making these settings the owner of the list box settings.
		/// </summary>
		protected override ComboBoxListBoxProperties CreateListBoxProperties() {
			return new BootstrapComboBoxListBoxProperties((IPropertiesOwner)this);
		}
		/// <summary>
		/// Supplies a Bootstrap-specific factory to the base class in place of the default one.
		/// </summary>
		protected override EditorsFactory CreateEditorsFactory() {
			return new BootstrapEditorsFactory();
		}

		/// <summary>
		/// Does not call the base implementation and only maps the style onto the inherited
		/// security mode. DropDownList gives Strict and any other style gives Default; for example,
		/// switching to DropDown loosens the mode to Default.
		/// </summary>
		protected override void OnDropDownStyleChanged() {
			base.DataSecurityMode = DropDownStyleInternal == DropDownStyle.DropDownList ? DataSecurityMode.Strict : DataSecurityMode.Default;
		}

		#region Obsolete
		/// <summary>
		/// From here on, each member only forwards to its base member. All are hidden from the
		/// property grid and IntelliSense and are not persisted by the designer, yet values set in
		/// code still reach the base class.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditStyleBase Style { get { return base.Style; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new HelpTextStyle HelpTextStyle { get { return base.HelpTextStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ReadOnlyStyle ReadOnlyStyle { get { return base.ReadOnlyStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool EnableFocusedStyle { get { return base.EnableFocusedStyle; } set { base.EnableFocusedStyle = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle FocusedStyle { get { return base.FocusedStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override EditorDecorationStyle NullTextStyle { get { return base.NullTextStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new int Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new EditButtonStyle ClearButtonStyle { get { return base.ClearButtonStyle; } }
		/// <summary>
		/// Also marked for attribute persistence, but the Hidden serialization setting keeps the
		/// designer from writing it.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), PersistenceMode(PersistenceMode.Attribute)]
		public new ButtonImageProperties ButtonEditEllipsisImage { get { return base.ButtonEditEllipsisImage; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ListBoxItemStyle ItemStyle { get { return base.ItemStyle; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AppearanceStyleBase ListBoxStyle { get { return base.ListBoxStyle; } }
		/// <summary>
		/// Returns the same collection that Fields exposes under its Bootstrap type.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ListBoxColumnCollection Columns { get { return base.Columns; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new CustomButtonsPosition CustomButtonsPosition { get { return base.CustomButtonsPosition; } set { base.CustomButtonsPosition = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ImageProperties ItemImage { get { return base.ItemImage; } }
		/// <summary>
		/// Shares its storage with IconCssClassField above, so writing either one changes both.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ImageUrlField { get { return base.ImageUrlField; } set { base.ImageUrlField = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit Height { get { return base.Height; } set { base.Height = value; } }
		/// <summary>
		/// Still forwards to the base value even though it is hidden.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool Native { get { return base.Native; } set { base.Native = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit DropDownHeight { get { return base.DropDownHeight; } set { base.DropDownHeight = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new Unit DropDownWidth { get { return base.DropDownWidth; } set { base.DropDownWidth = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AnimationType AnimationType { get { return base.AnimationType; } set { base.AnimationType = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupHorizontalAlign PopupHorizontalAlign { get { return base.PopupHorizontalAlign; } set { base.PopupHorizontalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new PopupVerticalAlign PopupVerticalAlign { get { return base.PopupVerticalAlign; } set { base.PopupVerticalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new DefaultBoolean RenderIFrameForPopupElements { get { return base.RenderIFrameForPopupElements; } set { base.RenderIFrameForPopupElements = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowShadow { get { return base.ShowShadow; } set { base.ShowShadow = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool ShowImageInEditBox { get { return base.ShowImageInEditBox; } set { base.ShowImageInEditBox = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit DisplayImageSpacing { get { return base.DisplayImageSpacing; } set { base.DisplayImageSpacing = value; } }
		#endregion Obsolete

		/// <summary>
		/// base.Assign runs first so that the inherited settings are in place, and then the setting
		/// declared only here is copied on top.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);

			// `as` yields null for any other properties type, such as a plain ComboBoxProperties.
			// In that case only the inherited part is copied, and DropDownAutoWidth keeps its
			// current value.
			BootstrapComboBoxProperties newSource = source as BootstrapComboBoxProperties;
			if (newSource != null) {
				// Goes through the public setter, so the value is stored under the same key that
				// the getter reads.
				this.DropDownAutoWidth = newSource.DropDownAutoWidth;
			}
		}
	}
}
