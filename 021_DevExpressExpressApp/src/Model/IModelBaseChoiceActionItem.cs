/*
 * Describes a choice action item. The base interface holds the id, caption, image and shortcut,
 * and a derived interface adds its own ChoiceActionItems child, so items can nest within items.
 * Caption serves as the display text.
 */
using System.ComponentModel;
using System.Drawing.Design;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
	[DisplayProperty("Caption")]
    public interface IModelBaseChoiceActionItem : IModelNode, IModelToolTip {
		[Description("Indicates the current Choice Action Item's identifier.")]
		[Required]
		string Id { get; set; }
		[Description("Specifies the current Item caption."),
		Localizable(true)]
		string Caption { get; set; }
		/// <summary>
		/// The editor type is named by an assembly-qualified string, so the name is not checked at
		/// compile time.
		/// </summary>
		[Editor(@"DevExpress.ExpressApp.Win.Core.ModelEditor.ImageGalleryModelEditorControl, DevExpress.ExpressApp.Win.v18.1, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",typeof(UITypeEditor))]
		[Category("Appearance")]
		[Description("Specifies the name of the image that is displayed for the current Item.")]
		string ImageName { get; set; }
		[Description("Specifies the current Item's shortcut.")]
		string Shortcut { get; set; }
	}
	[Description("The ChoiceActionItem node represents a Choice Action Item's settings.")]
    public interface IModelChoiceActionItem : IModelBaseChoiceActionItem {
		[OmitDefaultGeneration]
		[Description("Provides access to the ChoiceActionItems child node.")]
		IModelChoiceActionItems ChoiceActionItems { get; }
	}
}
