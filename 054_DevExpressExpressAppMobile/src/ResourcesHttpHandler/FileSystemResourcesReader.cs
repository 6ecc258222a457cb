/*
 * Reads client files from a directory set under the XafMobileStaticFilesLocation app setting,
 * relative to the site root. If the setting is absent or empty, every lookup misses. The directory
 * is checked on each call, and a file is returned only if it exists and resolves inside that
 * directory.
 */
using System;
using System.Web.Hosting;
using System.Configuration;
using System.IO;

namespace DevExpress.ExpressApp.Mobile.ResourcesHttpHandler {
	public class FileSystemResourcesReader : IMobileResourcesReader {
		public const string configFileResourcesDirectoryVariableName = "XafMobileStaticFilesLocation";

		#region IMobileResourcesReader Members
		public void Setup(IMobileApplicationHolder applicationHolder) {
		}
		public bool TryReadResource(string resourceName, out byte[] contents) {
			string path = resourceName;
			string isotopeResourcesDirectoryPath = ConfigurationManager.AppSettings[configFileResourcesDirectoryVariableName];
			if (isotopeResourcesDirectoryPath != null && isotopeResourcesDirectoryPath.Length > 0) {
				string pathInLocation = path.Replace("/", "\\");
				string additionalStaticDirectoryFullPath = MobileStaticFilesLocationDirectoryPath(isotopeResourcesDirectoryPath);
				// Throws ConfigurationErrorsException when the setting points at the site root or
				// at a directory that does not exist.
				CheckAdditionalStaticDirectoryPathCorrectness(additionalStaticDirectoryFullPath);
				string fullPath = Path.Combine(additionalStaticDirectoryFullPath, pathInLocation);
				string[] possibleFiles =
				{ 
				 fullPath
			};
				foreach (string possibleFile in possibleFiles) {
					FileInfo fileInfo = new FileInfo(possibleFile);
					// The trailing separator makes a path like "dir/../x" that resolves outside
					// the directory fail the check.
					if (fileInfo.Exists && fileInfo.FullName.StartsWith(additionalStaticDirectoryFullPath.TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar)) {
						contents = File.ReadAllBytes(possibleFile);
						return true;
					}
				}
			}
			contents = null;
			return false;
		}
		#endregion

		protected virtual string MobileStaticFilesLocationDirectoryPath(string relativeDirectoryPath) {
			return HostingEnvironment.MapPath(@"~/" + relativeDirectoryPath);
		}
		protected virtual string GetProjectRootPath() {
			return HostingEnvironment.MapPath(@"~");
		}
		protected virtual void CheckAdditionalStaticDirectoryPathCorrectness(string additionalStaticDirectoryFullPath) {
			string projectRootPath = GetProjectRootPath();
			if (projectRootPath == additionalStaticDirectoryFullPath) {
				throw new ConfigurationErrorsException("The root project directory cannot be specified via the "+configFileResourcesDirectoryVariableName+" option in the web.config file. Please choose any subdirectory.");
			}
			if(!Directory.Exists(additionalStaticDirectoryFullPath)) {
				throw new ConfigurationErrorsException("The directory specified via the "+configFileResourcesDirectoryVariableName+" option in the web.config file doesn't exist.");
			}
		}
	}
}
