/*
 * Composite JSON object contract that extends IJSONCustomObject with a list of JsonPropertyInfo
 * entries.
 */
using System.Collections.Generic;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public interface IJsonCompositeProperty : IJSONCustomObject {
		List<JsonPropertyInfo> PropertiesInfo { get; }
	}
}
