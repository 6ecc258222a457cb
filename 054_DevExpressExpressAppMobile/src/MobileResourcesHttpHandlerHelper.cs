/*
 * Loads manifest resources from an assembly as bytes or UTF-8 text, and maps a path to a resource
 * name that differs only in case.
 */
using System;
using System.Text;
using System.Reflection;
using System.IO;

namespace DevExpress.ExpressApp.Mobile {
	/// <summary>
	/// Represents a helper class which allows to load resources embedded into assemblies.
	/// </summary>
	public class MobileResourcesHttpHandlerHelper {
		public static byte[] ReadResourceFromCurrentAssembly(string resourceName) {
			return ReadResourceFromAssembly(resourceName, Assembly.GetExecutingAssembly());
		}
		/// <summary>
		/// Returns null when the assembly has no resource with that exact name. Otherwise it reads
		/// the whole stream into an array of the stream's length.
		/// </summary>
		public static byte[] ReadResourceFromAssembly(string resourceName, Assembly assembly) {
			byte[] contents = null;
			using (Stream stream = assembly.GetManifestResourceStream(resourceName)) {
				if(stream != null) {
					contents = new byte[stream.Length];
					stream.Read(contents, 0, (int)stream.Length);
				}
			}
			return contents;
		}
		/// <summary>
		/// A missing resource gives null bytes, and Encoding.GetString throws on null.
		/// </summary>
		public static string ReadResourceStringFromCurrentAssembly(string resourceName) {
			byte[] contents = ReadResourceFromCurrentAssembly(resourceName);
			return Encoding.UTF8.GetString(contents);
		}
		public static string ReadResourceStringFromAssembly(string resourceName, Assembly assembly) {
			byte[] contents = ReadResourceFromAssembly(resourceName, assembly);
			return Encoding.UTF8.GetString(contents);
		}
		/// <summary>
		/// Compares names ignoring case and returns the assembly's exact spelling, so the
		/// case-sensitive GetManifestResourceStream finds it. If nothing matches, the path is
		/// returned unchanged.
		/// </summary>
		public static string FindResourceInAssembly(string path, Assembly assembly) {
			foreach(string name in assembly.GetManifestResourceNames()) {
				if(String.Equals(path, name, StringComparison.OrdinalIgnoreCase)) {
					path = name;
					break;
				}
			}
			return path;
		}
	}
}
