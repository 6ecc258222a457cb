/*
 * Contract for a wrapper that appends its custom JsonPropertyInfo entries to a list the caller
 * supplies, and that also exposes a JsonPropertiesCollector.
 */
using DevExpress.Web.Internal;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap.Internal {
	public interface IJsonWrapObject {
		void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo);
		JsonPropertiesCollector JsonCollector { get; }
	}
}
