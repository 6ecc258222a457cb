/*
 * Groups the action-related lists under one model node: actions, controllers and disable reasons,
 * each exposed as a get-only child.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
    /// <summary>
    /// Whether this node is read-only is computed by ModelReadOnlyCalculator and is not fixed by
    /// this declaration.
    /// </summary>
    [ModelReadOnly(typeof(ModelReadOnlyCalculator))]
	[ImageName("ModelEditor_Actions_ActionDesign")]
	[Description("The ActionDesign node provides access to Actions, Action Containers, Controllers and possible reasons for an Action disability.")]
	public interface IModelActionDesign : IModelNode {
		[Description("Provides access to the Actions child node.")]
		IModelActions Actions { get; }
		[Description("Provides access to the Controllers child node.")]
		IModelControllers Controllers { get; }
		[Description("Provides access to the DisableReasons child node.")]
		IModelDisableReasons DisableReasons { get; }
	}
}
