/*
 * Adds one setting, the display style of child items. The interface does not derive from
 * IModelNode, so it contributes only this property to the node interfaces that inherit it.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Templates.ActionContainers;
namespace DevExpress.ExpressApp.Model {
	public interface IModelChoiceActionItemChildItemsDisplayStyle {
		[Category("Behavior")]
		[Description("Specifies the navbar group style when the IModelRootNavigationItems.NavigationStyle property is set to NavigationStyle.NavBar. Has effect in WinForms applications only.")]
		ItemsDisplayStyle ChildItemsDisplayStyle { get; set; }
	}
}
