/*
 * Describes the list of business classes in the model. GetClass finds the class node for a runtime
 * type, and ModelBOModelClassNodesGenerator produces the child nodes.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Model {
	[ModelNodesGenerator(typeof(ModelBOModelClassNodesGenerator))]
	[ModelReadOnly(typeof(ModelReadOnlyCalculator))]
	[ImageName("ModelEditor_Business_Object_Model")]
	[Description("The BOModel node provides access to all the Application Model's persistent classes and their properties.")]
	public interface IModelBOModel : IModelNode, IModelList<IModelClass> {
		IModelClass GetClass(System.Type type);
	}
}
