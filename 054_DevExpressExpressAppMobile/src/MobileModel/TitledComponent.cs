/*
 * Adds title, validation, disabled and label settings to a component. Each property reads and
 * writes the base component's keyed storage under the same name it uses in JSON, so setting a
 * property and serializing it use one value.
 */
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class TitledComponent : Component {
		[JsonProperty(PropertyName = "title")]
		public string Title {
			get {
				return TryGetValue<string>("title");
			}
			set {
				this["title"] = value;
			}
		}
		/// <summary>
		/// IsValid is a string, not a bool, and is stored and serialized as given.
		/// </summary>
		[JsonProperty(PropertyName = "isValid")]
		public string IsValid {
			get {
				return TryGetValue<string>("isValid");
			}
			set {
				this["isValid"] = value;
			}
		}
		[JsonProperty(PropertyName = "validationError")]
		public string ValidationError {
			get {
				return TryGetValue<string>("validationError");
			}
			set {
				this["validationError"] = value;
			}
		}
		/// <summary>
		/// Disabled is typed object, so any value, not only a bool, can be stored and serialized.
		/// </summary>
		[JsonProperty(PropertyName = "disabled")]
		public object Disabled {
			get {
				return TryGetValue<object>("disabled");
			}
			set {
				this["disabled"] = value;
			}
		}
		[JsonProperty(PropertyName = "label")]
		public TitledComponentLabelSetting Label {
			get {
				return TryGetValue<TitledComponentLabelSetting>("label");
			}
			set {
				this["label"] = value;
			}
		}
	}
}
