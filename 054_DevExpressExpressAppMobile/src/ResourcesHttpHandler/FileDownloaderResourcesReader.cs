/*
 * Serves resources whose path starts with a mapped prefix, either from a disk cache under
 * ~/resourcescache or by downloading from the mapped base address. Setup loads the prefix map from
 * the application. TryReadResource tries the cache, then the download, and saves successful
 * downloads. A matched prefix always returns true, with empty or "{ }" content when nothing could
 * be fetched. The permission flags are static, so one failure affects every instance.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.IO;
using System.Net;
using System.Security;
using System.Web.Hosting;

namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
	/// <summary>
	/// Represents a helper class which allows to load player resources from the specified URLs (http(s)://[URL])
	/// </summary>
	public class FileDownloaderResourcesReader : IMobileResourcesReader {
		/// <summary>
		/// Set to false after the first SecurityException. From then on, downloads in this process
		/// return empty content.
		/// </summary>
		private static bool hasPermissionsToDownloadData = true;
		/// <summary>
		/// Null means the cache directory has not been checked yet.
		/// </summary>
		private static bool? hasPermissionsToSaveData = null;
		/// <summary>
		/// Maps a path prefix to a base address. The value "LocalSource" means "{ }" is answered
		/// without downloading.
		/// </summary>
		private Dictionary<string, string> urls;

		#region IMobileResourcesReader Members

		public void Setup(IMobileApplicationHolder applicationHolder) {
			Setup(applicationHolder.MobileApplication);
		}
		public void Setup(MobileApplication mobileApplication) {
			this.urls = mobileApplication.RaiseCustomizeResourcesHandlerFileDownloaderMappings();
		}

		/// <summary>
		/// Reads the resource from the cache directory or downloads it from the network.
		/// </summary>
		/// <param name="resourceName">Relative path of the resource (.../ClientStaticFiles/...)</param>
		/// <param name="contents">Content of the file in the byte[] format</param>
		/// <returns>'true' if the resource matches one of the mapped URLs.</returns>
		/// <remarks>If the cache directory is accessible, downloaded resources are cached.</remarks>
		public bool TryReadResource(string resourceName, out byte[] contents) {
			string path = resourceName;

			foreach(string urlPath in urls.Keys) {
				if(path.StartsWith(urlPath)) {
					if(urls[urlPath] == "LocalSource") {
						contents = Encoding.ASCII.GetBytes("{ }");
						return true;
					}
					// For prefix "p/" mapped to base B, the path "p/a_b.js" gives B + "a/b.js",
					// because underscores become slashes.
					if(!TryReadResourceFromCache(resourceName, out contents)) {
						if(hasPermissionsToDownloadData) {
							bool modeWorked = false;
							String urlWebRegistrationServer = path.Replace(urlPath, String.Empty);
							urlWebRegistrationServer = urlWebRegistrationServer.Replace("_", "/");
							urlWebRegistrationServer = urls[urlPath] + urlWebRegistrationServer;
							try {
								contents = DownloadData(urlWebRegistrationServer);
								modeWorked = true;
							}
							catch (System.Security.SecurityException) {
								hasPermissionsToDownloadData = false;
								contents = CreateEmptyContent(urlPath);
							}
							catch {
								contents = CreateEmptyContent(urlPath);
							}
							// Only successful downloads are cached, so a failed download is tried
							// again on the next request.
							if(modeWorked && HasPermissionsToWriteDataToCache()) {
								SaveResourceToCache(resourceName, contents);	
							}
						}
						else {
							contents = CreateEmptyContent(urlPath);
						}
					}
					return true;
				}
			}

			contents = null;
			return false;
		}

		/// <summary>
		/// The choice depends on the matched prefix, not the full path. A localization prefix gets
		/// an empty JSON object, and any other prefix gets zero bytes.
		/// </summary>
		private static byte[] CreateEmptyContent(string urlType) {
			byte[] contents;
			if(urlType.StartsWith("modules/localization")) {
				contents = Encoding.ASCII.GetBytes("{ }");
			}
			else {
				contents = new byte[0];
			}
			return contents;
		}

		#endregion

		protected virtual byte[] DownloadData(string url) {
			return new WebClient().DownloadData(url);
		}
		/// <summary>
		/// A cached file with no bytes counts as a miss. Paths that resolve outside the cache
		/// directory are neither read nor written.
		/// </summary>
		protected virtual bool TryReadResourceFromCache(string resourceName, out byte[] contents) {
			contents = null;
			string fullPathToFile = GetFullPathInCache(resourceName);
			if(!IsPathInCacheDirectory(fullPathToFile)) {
				return false;
			}
			FileInfo file = new FileInfo(fullPathToFile);
			if(file.Exists) {
				contents = File.ReadAllBytes(fullPathToFile);
				return contents.LongLength > 0L;
			}
			return false;
		}
		/// <summary>
		/// A permission failure disables later caching. Other IO exceptions are not caught here.
		/// </summary>
		protected virtual void SaveResourceToCache(string resourceName, byte[] contents) {
			string fullPathToFile = GetFullPathInCache(resourceName);
			if(!IsPathInCacheDirectory(fullPathToFile)) {
				return;
			}
			FileInfo file = new FileInfo(fullPathToFile);
			string directoryName = file.DirectoryName;
			try {
				Directory.CreateDirectory(directoryName);
				File.WriteAllBytes(fullPathToFile, contents);
			}
			catch (System.Security.SecurityException) {
				hasPermissionsToSaveData = false;
			}
			catch (System.UnauthorizedAccessException) {
				hasPermissionsToSaveData = false;
			}
		}
		protected virtual string MobileCacheLocationDirectoryPath() {
			return HostingEnvironment.MapPath(@"~/resourcescache");
		}
		/// <summary>
		/// Slashes are turned into backslashes so the web path becomes a Windows file path.
		/// </summary>
		protected virtual string GetFullPathInCache(string fileName) {
			string workingDirectory = MobileCacheLocationDirectoryPath();
			return Path.Combine(workingDirectory, fileName).Replace("/", "\\");
		}
		private bool IsPathInCacheDirectory(string fullPathToFile) {
			string cacheDirectory = Path.GetFullPath(MobileCacheLocationDirectoryPath());
			// The trailing separator keeps a sibling folder such as "resourcescache2" from passing
			// the prefix check.
			if(!cacheDirectory.EndsWith(Path.DirectorySeparatorChar.ToString())) {
				cacheDirectory += Path.DirectorySeparatorChar;
			}
			return Path.GetFullPath(fullPathToFile).StartsWith(cacheDirectory, StringComparison.OrdinalIgnoreCase);
		}
		/// <summary>
		/// Checked once. It creates the directory if needed, and only a permission error turns
		/// caching off.
		/// </summary>
		private bool HasPermissionsToWriteDataToCache() {
			if(!hasPermissionsToSaveData.HasValue) {
				hasPermissionsToSaveData = true;
				try {
					string workingDirectory = MobileCacheLocationDirectoryPath();
					if(!Directory.Exists(workingDirectory)) {
						Directory.CreateDirectory(workingDirectory);
					}
				}
				catch (System.Security.SecurityException) {
					hasPermissionsToSaveData = false;
				}
				catch (System.UnauthorizedAccessException) {
					hasPermissionsToSaveData = false;
				}
			}
			return hasPermissionsToSaveData.Value;
		}
	}
}
