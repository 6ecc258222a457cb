/*
 * Supplies the two base types for JSON-backed Bootstrap settings, one for property objects and one
 * for collection items. Each creates a JsonPropertiesCollector on first access, passing it the
 * object itself and its CollectCustomProperties method. Subclasses can then add their own entries,
 * such as a color.
 */
using System.Collections.Generic;
using System.Web;
using System.Web.UI;
using System.ComponentModel;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Utils;
using System.Drawing.Design;

namespace DevExpress.Web.Bootstrap.Internal {
	public class JsonProperties : PropertiesBase, IJsonWrapObject {
		private JsonPropertiesCollector collector;
		public JsonProperties() { }
		public JsonProperties(IPropertiesOwner owner) : base(owner) { }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), NotifyParentProperty(true)]
		public JsonPropertiesCollector JsonCollector {
			get {
				if(collector == null)
					collector = new JsonPropertiesCollector(this, CollectCustomProperties);
				return collector;
			}
		}
		/// <summary>
		/// Empty by default. Overrides should call the base method first, as the chart styles do,
		/// and then append their own entries.
		/// </summary>
		public virtual void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) { }
	}
	public class JsonCollectionItem : CollectionItem, IJsonWrapObject, IJSONCustomObject {
		private JsonPropertiesCollector collector;
		public JsonCollectionItem() { }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), NotifyParentProperty(true)]
		public JsonPropertiesCollector JsonCollector {
			get {
				if(collector == null)
					collector = new JsonPropertiesCollector(this, CollectCustomProperties);
				return collector;
			}
		}
		public virtual void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) { }
		/// <summary>
		/// These explicit members read from the collector's PropertiesInfo list, so an index must
		/// run from 0 to PropertiesCount - 1. The first of these calls builds the collector.
		/// </summary>
		int IJSONCustomObject.PropertiesCount { get { return JsonCollector.PropertiesInfo.Count; } }
		string IJSONCustomObject.GetPropertyName(int index) {
			return JsonCollector.PropertiesInfo[index].Name;
		}
		object IJSONCustomObject.GetPropertyValue(int index) {
			return JsonCollector.PropertiesInfo[index].GetValue();
		}
	}
}
