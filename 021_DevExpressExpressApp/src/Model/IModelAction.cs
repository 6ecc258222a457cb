/*
 * Describes the model node that holds one action's settings. These cover its texts, image,
 * shortcut and display style, and when it is enabled by view type, nesting, object type, view ids
 * and a criteria on the selected objects. Component model attributes group and describe each
 * property for the model editor, and texts marked Localizable can carry translations. The node
 * also links to its owning controller, a disable-reasons child and nested choice items.
 */
using System.ComponentModel;
using System.Drawing.Design;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Templates;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
	/// <summary>
	/// ImageName picks the node's icon in the model editor, and the Description string is shown as
	/// its help text.
	/// </summary>
	[ImageName("ModelEditor_Actions")]
	[Description("The Action node represents an Action's settings.")]
	public interface IModelAction : IModelNode, IModelToolTip {
		[Description("Specifies the Action's caption."),
		Localizable(true)]
		string Caption { get; set; }
		[Description("Specifies the caption for a Parametrized Action's button."),
		Localizable(true)]
		string ShortCaption { get; set; }
		[Description("Specifies the default text that is displayed in the Parametrized Action's control."),
		Localizable(true)]
		string NullValuePrompt { get; set; }
		/// <summary>
		/// The Editor attribute names its editor type by an assembly-qualified string, so the name
		/// is not checked at compile time and must match a real type.
		/// </summary>
		[Category("Appearance")]
		[Description("Specifies the name of the image that is displayed on the current action's control.")]
		[Editor(@"DevExpress.ExpressApp.Win.Core.ModelEditor.ImageGalleryModelEditorControl, DevExpress.ExpressApp.Win.v18.1, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",typeof(UITypeEditor))]
		string ImageName { get; set; }
		[Category("Behavior")]
		[Description("Specifies a context for enabling the Action.")]
		SelectionDependencyType SelectionDependencyType { get; set; }
		/// <summary>
		/// ReadOnly(true) shows the value in the property grid without letting it be edited there;
		/// the target properties below and Controller follow the same rule.
		/// </summary>
		[ReadOnly(true)]
		[Category("Appearance")]
		[Description("Indicates the current Action category.")]
		string Category { get; set; }
		[Description("Specifies the message displayed when an end-user executes the current Action."),
		Localizable(true)]
		string ConfirmationMessage { get; set; }
		[Description("Defines the keyboard shortcut used to execute the current Action. Has effect in WinForms applications only.")]
		string Shortcut { get; set; }
		/// <summary>
		/// Required marks Id as a value the model must have filled in.
		/// </summary>
		[Description("Indicates the current Action identifier.")]
		[Required]
		string Id { get; set; }
		[ReadOnly(true)]
		[Category("Behavior")]
		[Description("Indicates the type of the View for which the Action is activated.")]
		ViewType TargetViewType { get; set; }
		[ReadOnly(true)]
		[Category("Behavior")]
		[Description("Indicates the type of the View for which the Action is activated.")]
		Nesting TargetViewNesting { get; set; }
		[Description("Indicates the type of objects for which the current Action is available.")]
		[ReadOnly(true)]
		[Category("Behavior")]
		string TargetObjectType { get; set; }
		[Category("Behavior")]
		[ReadOnly(true)]
		[Description("Specifies the identifier of the View for which the Action is activated, or a semicolon-separated list of identifiers if the Action targets multiple Views.")]
		string TargetViewId { get; set; }
		/// <summary>
		/// CriteriaOptions names the sibling TargetObjectType property, so the criteria editor
		/// works against the type stored there, and the two must be kept in step.
		/// </summary>
		[Category("Behavior")]
		[CriteriaOptions("TargetObjectType")]
		[Editor(@"DevExpress.ExpressApp.Win.Core.ModelEditor.CriteriaModelEditorControl, DevExpress.ExpressApp.Win.v18.1, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(UITypeEditor))]
		[Description("Specifies the criteria that must be satisfied by the selected object(s) to make the current Action enabled.")]
		string TargetObjectsCriteria { get; set; }
		[Description("Specifies whether all the currently selected objects must satisfy the IModelAction.TargetObjectsCriteria criteria to make the Action enabled.")]
		[Category("Behavior")]
		TargetObjectsCriteriaMode TargetObjectsCriteriaMode { get; set; }
		/// <summary>
		/// DefaultValue only tells designers and serializers which value counts as the default; it
		/// does not itself assign Default to the property.
		/// </summary>
		[Description("Specifies how the current Action is displayed in Detail and List Views.")]
		[DefaultValue(ActionItemPaintStyle.Default)]
		[Category("Appearance")]
		ActionItemPaintStyle PaintStyle { get; set; }
		[Category("Behavior")]
		[Description("Specifies whether the current Action is accessible via the Quick Access Toolbar (this toolbar is available when the Ribbon UI is used in Windows Forms application).")]
		bool QuickAccess { get; set; }
		[Description("Specifies whether to execute the Action when clicking it, or show its drop-down with items.")]
		[Category("Behavior")]
		bool ShowItemsOnClick { get; set; }
		/// <summary>
		/// With the default format "{0}", the formatted caption is just the inserted value: an
		/// argument "Edit" comes out as "Edit".
		/// </summary>
		[Description("Specifies the format for a SingleChoiceAction caption.")]
		[DefaultValue("{0}")]
		string CaptionFormat { get; set; }
		[Description("Specifies the Choice Action Item that is executed when an end-user clicks the Choice Action.")]
		[Category("Behavior")]
		DefaultItemMode DefaultItemMode { get; set; }
		[Category("Appearance")]
		[Description("Specifies the type of the image that is displayed by the current Action's control.")]
		ImageMode ImageMode { get; set; }
		[Description("Provides access to the child DisableReasons node.")]
		IModelDisableReasons DisableReasons { get; }
		/// <summary>
		/// The data-source path runs from Application through its ActionDesign node to that node's
		/// Controllers list, so the controller choices come from the same model tree. The property
		/// has no setter.
		/// </summary>
		[DataSourceProperty("Application.ActionDesign.Controllers")]
		[Description("Indicates the Controller in which the current Action is contained.")]
		[Category("Data")]
		[ReadOnly(true)]
		IModelController Controller { get; }
		[Description("Provides acess to the child ChoiceActionItems node.")]
		[OmitDefaultGeneration]
		IModelChoiceActionItems ChoiceActionItems { get; }
	}
}
