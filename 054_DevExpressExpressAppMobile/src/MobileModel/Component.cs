/*
 * Keeps client component data in a string-keyed dictionary, with the typed properties acting as
 * views over fixed keys such as id, style and visible. Reading a key that is missing gives the
 * type's default, so Style is null and Encode is false until they are set. AddStyle creates the
 * style dictionary on first use and overwrites a key that already exists, while RemoveStyle
 * ignores keys that are missing.
 */
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
namespace DevExpress.ExpressApp.Mobile.MobileModel {
	public class NullValueDictionary : Dictionary<string, object> {
		/// <summary>
		/// A key that is present but holds a value of another type makes the cast throw.
		/// </summary>
		public T TryGetValue<T>(string key) {
			if (!ContainsKey(key)) {
				return default(T);
			}
			return (T)this[key];
		}
	}
	public class Component : NullValueDictionary {
		[JsonProperty(PropertyName = "id")]
		public string Id {
			get { return TryGetValue<string>("id"); }
			set { this["id"] = value; }
		}
		[JsonProperty(PropertyName = "type")]
		public string Type {
			get { return TryGetValue<string>("type"); }
			set { this["type"] = value; }
		}
		[JsonProperty(PropertyName = "visible")]
		public object Visible {
			get { return TryGetValue<object>("visible"); }
			set { this["visible"] = value; }
		}
		[JsonProperty(PropertyName = "style")]
		public Dictionary<string, string> Style {
			get { return TryGetValue<Dictionary<string, string>>("style"); }
			set { this["style"] = value; }
		}
		[JsonProperty(PropertyName = "encode")]
		public bool Encode {
			get { return TryGetValue<bool>("encode"); }
			set { this["encode"] = value; }
		}
		/// <summary>
		/// Writes fixed string values under the parentViewModel and globalViewModel keys; derived
		/// types can override it.
		/// </summary>
		protected virtual void FillViewModels() {
			this["parentViewModel"] = "$model";
			this["globalViewModel"] = "$global";
		}
		public void AddStyle(string key, string value) {
			if (Style == null) {
				Style = new Dictionary<string, string>();
			}
			Style[key] = value;
		}
		public void RemoveStyle(string key) {
			if (Style != null && Style.ContainsKey(key)) {
				Style.Remove(key);
			}
		}
	}
}
