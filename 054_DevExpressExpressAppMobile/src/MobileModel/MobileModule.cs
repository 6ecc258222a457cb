/*
 * Describes a mobile module as a name, a source path and a create-on-run flag, all serialized to
 * JSON.
 */
using Newtonsoft.Json;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class MobileModule {
		string source = "";

		[JsonProperty(PropertyName = "name")]
		public string Name { get; set; }

		[JsonProperty(PropertyName = "src")]
		public string Source {
			get {
				if(source == null)
					return null;
				if(!string.IsNullOrEmpty(source))
					return source;

				return string.Format("modules/{0}", Name.ToLower());
			}
			set {
				source = value;
			}
		}

		[JsonProperty(PropertyName = "createOnRun")]
		public bool CreateOnRun {
			get;
			set;
		}
	}
}
