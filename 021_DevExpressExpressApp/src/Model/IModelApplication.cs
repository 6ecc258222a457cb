using System.ComponentModel;
using System.Drawing.Design;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
    /// <summary>
    /// Read-only state of the root node is computed by ModelReadOnlyCalculator.
    /// </summary>
    [ModelReadOnly(typeof(ModelReadOnlyCalculator))]
	[ImageName("ModelEditor_Application")]
	[Description("Properties of the Application node provide general information on the current application.")]
	[DisplayProperty("Title")]
	public interface IModelApplication : IModelNode {
		/// <summary>
		/// Texts marked Localizable(true) are candidates for per-language values; Logo and
		/// PreferredLanguage carry no such mark.
		/// </summary>
		[Description("Specifies the application's title."),
		Localizable(true)]
		string Title { get; set; }
		[Description("Specifies the company that built the application."),
		Localizable(true)]
		string Company { get; set; }
		[Description("Specifies information about the company's copyright."),
		Localizable(true)]
		string Copyright { get; set; }
		[Description("Specifies the application logo image.")]
		[Editor(@"DevExpress.ExpressApp.Win.Core.ModelEditor.ImageGalleryModelEditorControl, DevExpress.ExpressApp.Win.v18.1, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
		string Logo { get; set; }
		[Description("Specifies information about the application."),
		Localizable(true)]
		string Description { get; set; }
		[Description("Specifies the format which defines how the application's version is displayed in the About Information block."),
		Localizable(true)]
		string VersionFormat { get; set; }
		/// <summary>
		/// The default is a marker text, not a culture name.
		/// </summary>
		[Description("Specifies the language that will be used in the application.")]
		[DefaultValue("(User language)")]
		string PreferredLanguage { get; set; }
		[Description("Specifies text that is displayed instead of the data protected by the Security System.")]
		[DefaultValue("Protected Content")]
		[Localizable(true)]
		string ProtectedContentText { get; set; }
		/// <summary>
		/// Each format item applies a named format string, such as ProductName or Version, to
		/// argument 0. One object passed as that argument therefore supplies all four parts, which
		/// the br tags separate.
		/// </summary>
		[Description("Specifies summary information on the current application that is intended to be shown in the \"About\" informational block.")]
		[Localizable(true)]
		[DefaultValue("{0:ProductName}<br>{0:Version}<br>{0:Copyright}<br>{0:Description}")]
		string AboutInfoString { get; set; }
		[Description("Provides access to the Options child node.")]
		IModelOptions Options { get; }
		[Description("Provides access to the Localization child node.")]
		IModelLocalization Localization { get; }
		[Description("Provides access to the BOModel child node.")]
		IModelBOModel BOModel { get; }
		/// <summary>
		/// Browsable(false) hides SchemaModules and Templates from the property grid, though both
		/// remain part of the interface.
		/// </summary>
		[Browsable(false)]
		IModelSchemaModules SchemaModules { get; }
		[Description("Provides access to the ImageSources child node.")]
		IModelImageSources ImageSources { get; }
		[Browsable(false)]
		IModelTemplates Templates { get; }
		[Description("Provides access to the ActionDesign child node.")]
		IModelActionDesign ActionDesign { get; }
		[Description("Provides access to the Views child node.")]
		IModelViews Views { get; }
		[Description("Provides access to the ViewItems child node.")]
		IModelRegisteredViewItems ViewItems { get; }
	}
}
