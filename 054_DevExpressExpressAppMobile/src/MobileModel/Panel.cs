/*
 * A titled component that holds its own list of child components, plus an icon and an expanded
 * flag. All three are kept in the base keyed storage, and Components is the same list that is
 * serialized, not a copy.
 */
using System.Collections.Generic;
using DevExpress.ExpressApp.Mobile.Services;
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class Panel : TitledComponent, IComponentsHolder {
		[JsonProperty(PropertyName = "components")]
		public List<Component> Components {
			get {
				return TryGetValue<List<Component>>("components");
			}
			set {
				this["components"] = value;
			}
		}
		[JsonProperty(PropertyName = "icon")]
		public string Icon {
			get {
				return TryGetValue<string>("icon");
			}
			set {
				this["icon"] = value;
			}
		}
		[JsonProperty(PropertyName = "expanded")]
		public bool Expanded {
			get {
				return TryGetValue<bool>("expanded");
			}
			set {
				this["expanded"] = value;
			}
		}
	}
}
