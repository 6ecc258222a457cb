/*
 * Adapts the binary image editor's property set to a Bootstrap-styled control. It derives from
 * BinaryImageEditProperties and overrides two factory methods, so the base class builds
 * Bootstrap-specific client-side events and editing settings. It also re-exposes EditingSettings
 * under a Bootstrap settings type. The remaining members pass straight through to the base. Their
 * attributes hide them from the designer, the property grid and IntelliSense, and keep them out of
 * serialized markup.
 */
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapBinaryImageEditProperties : BinaryImageEditProperties {
		public BootstrapBinaryImageEditProperties()
			: base() {
		}
		/// <summary>
		/// The owner goes to the base constructor, and CreateEditingSettings checks its runtime
		/// type to pick which settings class to build.
		/// </summary>
		public BootstrapBinaryImageEditProperties(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Content serialization with InnerProperty persistence writes the nested settings as child
		/// elements of the properties tag. The getter casts whatever the base holds, so that object
		/// must be a BootstrapBinaryImageEditingSettingsBase or a type derived from it.
		/// </summary>
		[
		AutoFormatDisable,
		Category("Settings"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		NotifyParentProperty(true),
		Description("Provides access to the binary image editing settings."),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapBinaryImageEditingSettingsBase EditingSettings { get { return (BootstrapBinaryImageEditingSettingsBase)base.EditingSettings; } }
		/// <summary>
		/// Replaces the base events object, so the client-side events this editor exposes are the
		/// Bootstrap variant.
		/// </summary>
		protected override EditClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapBinaryImageClientSideEvents();
		}
		/// <summary>
		/// The branch is a runtime type test on the owner. A BootstrapBinaryImage owner gets
		/// BootstrapBinaryImageEditingSettingsBase. Any other owner gets
		/// BootstrapBinaryImageEditingSettings, and so does a null owner, because the is test is
		/// false for null.
		/// </summary>
		protected override BinaryImageEditingSettings CreateEditingSettings() {
			if (Owner is BootstrapBinaryImage)
				return new BootstrapBinaryImageEditingSettingsBase(Owner);
			else
				return new BootstrapBinaryImageEditingSettings(Owner);
		}

		/// <summary>
		/// CssFilePath and CssPostfix are overridden only to attach the hiding attributes. Get and
		/// set still read and write the base values unchanged.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath { get { return base.CssFilePath; } set { base.CssFilePath = value; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix { get { return base.CssPostfix; } set { base.CssPostfix = value; } }
		/// <summary>
		/// The properties from here down use new rather than override, so they hide the base
		/// members only when accessed through this type. A reference typed as the base class still
		/// reaches the base members directly.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditStyleBase Style { get { return base.Style; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionCellStyle CaptionCellStyle { get { return base.CaptionCellStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionStyle CaptionStyle { get { return base.CaptionStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorRootStyle RootStyle { get { return base.RootStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new BinaryImageButtonPanelStyle ButtonPanelStyle { get { return base.ButtonPanelStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ButtonStyle ButtonStyle { get { return base.ButtonStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyle DropZoneStyle { get { return base.DropZoneStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new AppearanceStyle EmptyValueTextStyle { get { return base.EmptyValueTextStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorDecorationStyle InvalidStyle { get { return base.InvalidStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ProgressBarIndicatorStyle ProgressBarIndicatorStyle { get { return base.ProgressBarIndicatorStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ProgressBarStyle ProgressBarStyle { get { return base.ProgressBarStyle; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new BinaryImageDeleteButtonImageProperties DeleteButtonImage { get { return base.DeleteButtonImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new BinaryImageOpenDialogButtonImageProperties OpenDialogButtonImage { get { return base.OpenDialogButtonImage; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImageProperties EmptyImage { get { return base.EmptyImage; } }
		/// <summary>
		/// No setter is declared here, so code typed as this class cannot assign Caption through
		/// this property.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new string Caption { get { return base.Caption; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new EditorCaptionSettings CaptionSettings { get { return base.CaptionSettings; } }
		/// <summary>
		/// ValidationSettings is hidden with the same attributes as the style members above. It
		/// still returns the base instance.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new BinaryImageValidationSettings ValidationSettings { get { return base.ValidationSettings; } }
	}
}
