/*
 * Describes a view item that shows an action container, together with how that container paints
 * its actions and which way it lays them out.
 */
using System.ComponentModel;
using System.Drawing.Design;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Templates;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
	[Description("The ActionContainerViewItem node defines a View Item displaying an Action Container.")]
	public interface IModelActionContainerViewItem : IModelViewItem, IModelNode {
		/// <summary>
		/// The data-source path starts at Application and goes through ActionDesign, so the choices
		/// for ActionContainer come from a list inside the same model tree.
		/// </summary>
		[Category("Data")]
		[Description("Specifies the Action Container displayed by the Action Container View Item.")]
		[DataSourceProperty("Application.ActionDesign.ActionToContainerMapping")]
		IModelActionContainer ActionContainer { get; set; }
		[Description("Specifies how the IModelActionContainerViewItem.ActionContainer displays its Actions.")]
		[Category("Appearance")]
		[DefaultValue(ActionItemPaintStyle.Default)]
		ActionItemPaintStyle PaintStyle { get; set; }
		/// <summary>
		/// Horizontal is also the enum's zero value, so the declared default matches what an unset
		/// field holds.
		/// </summary>
		[Description("Specifies how Actions displayed by the Action Container View Item are arranged.")]
		[DefaultValue(ActionContainerOrientation.Horizontal)]
		ActionContainerOrientation Orientation { get; set; }
	}
}
