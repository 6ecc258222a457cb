/*
 * Reads a whole file as text, returning null when the file is missing or any read fails, and maps
 * a configured XML path to a physical path.
 */
using System.IO;
using DevExpress.Web.Internal;

namespace DevExpress.DashboardWeb.Native {
	public static class FileHelper {
		public static string LoadFromFile(string filePath) {			
			if(File.Exists(filePath)) {
				try {
					using(Stream stream = new FileStream(filePath, FileMode.Open, FileAccess.Read)) {
						using(StreamReader sr = new StreamReader(stream)) {
							stream.Seek(0, SeekOrigin.Begin);
							return sr.ReadToEnd();
						}
					}
				} catch {
					return null;
				}
			}
			return null;
		}

		public static string GetResolvedXmlPath(string xml) {
			// Null or empty input gives null instead of being resolved.
			return string.IsNullOrEmpty(xml) ? null : UrlUtils.ResolvePhysicalPath(xml);
		}
	}
}
