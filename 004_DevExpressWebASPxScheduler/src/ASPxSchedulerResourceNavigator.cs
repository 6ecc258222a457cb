/*
 * Extension methods let any Resource read or write a color and an image, but only when the
 * instance is a ResourceBase: for any other implementation the getters return Color.Empty or null
 * and the setters do nothing. ResourceInstance is a concrete ResourceBase whose id and caption
 * constructors are open only inside the assembly and to subclasses.
 */
namespace DevExpress.Web.ASPxScheduler {
	using System.Drawing.Design;
	using System.Web.UI;
	using DevExpress.Utils;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.Web.Internal;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Internal;
	using DevExpress.XtraScheduler.Internal.Diagnostics;
	using System.Drawing;
	using DevExpress.Web.ASPxScheduler.Internal.Implementations;
	using DevExpress.XtraScheduler.Internal.Implementations;

	#region IASPxSchedulerResourceExtension

	public static class IASPxSchedulerResourceExtension {
		#region ExtendingMethods

		public static Color GetColor(this Resource resource) {
			// The as-cast keeps every accessor from throwing on other Resource implementations or
			// on a null receiver, since both turn into a null resourceBase.
			ResourceBase resourceBase = resource as ResourceBase;
			if (resourceBase == null) return Color.Empty;
			else return resourceBase.Color;
		}
		public static void SetColor(this Resource resource, Color color) {
			ResourceBase resourceBase = resource as ResourceBase;
			// A value set on a resource that is not a ResourceBase is dropped, so a later GetColor
			// on it still returns Color.Empty.
			if (resourceBase == null) return;
			resourceBase.Color = color;
		}
		public static Image GetImage(this Resource resource) {
			ResourceBase resourceBase = resource as ResourceBase;
			if (resourceBase == null) return null;
			else return resourceBase.Image;
		}
		public static void SetImage(this Resource resource, Image image) {
			ResourceBase resourceBase = resource as ResourceBase;
			// As with SetColor, the image is kept only on ResourceBase instances, and GetImage
			// returns null otherwise.
			if (resourceBase == null) return;
			resourceBase.Image = image;
		}
		#endregion
	}

	#endregion

}

namespace DevExpress.Web.ASPxScheduler.Internal.Implementations {
	using System.Drawing;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Internal.Comparers;
	using DevExpress.XtraScheduler.Internal.Implementations;

	#region ResourceInstance
	/// <summary>
	/// The public parameterless constructor builds an empty resource, while the id, caption and
	/// parentId overloads pass straight to ResourceBase.
	/// </summary>
	public class ResourceInstance : ResourceBase {
		public ResourceInstance() : base() { }
		protected internal ResourceInstance(object id, string caption) : base(id, caption) { }
		protected internal ResourceInstance(object id, string caption, object parentId) : base(id, caption, parentId) { }
	}
	#endregion
}
