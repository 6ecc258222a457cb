/*
 * Describes an image source that reads images from one assembly's resources; the assembly name is
 * required and serves as the node's key.
 */
using System.ComponentModel;
namespace DevExpress.ExpressApp.Model {
	[KeyProperty("AssemblyName")]
	[Description("An AssemblyResourceImageSource node defines the images source when the images are stored in a resource.")]
	public interface IModelAssemblyResourceImageSource : IModelImageSource, IModelNode {
		[Description("Specifies the assembly from which images must be loaded.")]
		[Category("Data")]
		[Required]
		string AssemblyName { get; set; }
	}
}
