/*
 * Serves the static files of the mobile client over HTTP. A request is first checked for a
 * redirect to the current versioned path. Otherwise the version parts are stripped from the path
 * and a fixed list of readers is asked in order for the file: file system, this assembly, modules,
 * then downloader. The first reader that has the file supplies the bytes, which the application
 * may change before they are written with a MIME type based on the path. The application is
 * created lazily once per handler instance.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Text.RegularExpressions;
using DevExpress.ExpressApp.Mobile.ResourcesHttpHandler;
using DevExpress.ExpressApp.DataService;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Mobile {
	public class MobileResourcesHttpHandler<T> : IHttpHandler, IMobileApplicationHolder
		where T: MobileApplication {
			/// <summary>
			/// Cached player version. An empty result is cached too, because only null triggers a
			/// read.
			/// </summary>
			private string playerVersionName;
			T mobileApplication;
			/// <summary>
			/// A static constructor runs once for each closed T, and each run sets the same global
			/// value manager type.
			/// </summary>
			static MobileResourcesHttpHandler() {
				ValueManager.ValueManagerType = typeof(WcfInstanceContextValueManager<>).GetGenericTypeDefinition();
			}

		#region IMobileApplicationHolder Members
		/// <summary>
		/// Creates T through its parameterless constructor, then runs Setup before
		/// CheckCompatibility. Later calls on this instance return the same object.
		/// </summary>
		public virtual MobileApplication MobileApplication {
			get {
				if(mobileApplication == null) {
					mobileApplication = (T)Activator.CreateInstance(typeof(T));
					mobileApplication.Setup();
					mobileApplication.CheckCompatibility();
				}
				return mobileApplication;
			}
		}

		#endregion
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXHelpExclude(true)]
		public bool NeedRedirect(string path, out string redirectPath) {
			redirectPath = path;
			if(!redirectPath.Contains("18.1.15.0")) {
				// The pattern is anchored at the start and matches any four-part version, ignoring
				// case.
				string redirectUrlPattern = @"^/Static/\d+\.\d+\.\d+\.\d+";
				Regex urlReplaceRegex = new Regex(redirectUrlPattern, RegexOptions.IgnoreCase);
				redirectPath = urlReplaceRegex.Replace(redirectPath, "/Static/18.1.15.0");
			}
			if(redirectPath.EndsWith("18.1.15.0")) {
				redirectPath = redirectPath + "/Index.html";
			}
			if(redirectPath.EndsWith("/Static", StringComparison.InvariantCultureIgnoreCase)) {
				redirectPath = redirectPath + "/18.1.15.0/Index.html";
			}
			// Returns true only if the path was changed. An unchanged path is served directly.
			return !String.IsNullOrEmpty(redirectPath) && redirectPath != path;
		}
		protected string GetPlayerVersion() {
			if(playerVersionName != null) { return playerVersionName; }
			playerVersionName = GetPlayerVersionFromResources();
			return playerVersionName;
		}
		/// <summary>
		/// Takes the quoted version from the first line of the embedded config, for example "...
		/// Version: '1.2.3' ..." gives "1.2.3". Any line without that shape gives an empty string.
		/// </summary>
		protected string GetPlayerVersionFromResources() {
			string firstLineInConfig = GetPlayerVersionLineFromResources();
			string versionRegexPattern = @".* Version: '([0-9.]+)'.*";
			Regex replaceRegex = new Regex(versionRegexPattern, RegexOptions.IgnoreCase);
			Match m = replaceRegex.Match(firstLineInConfig);
			string playerVersion = ""; 
			if(m.Success && m.Groups.Count == 2) {
				playerVersion = m.Groups[1].Value;
			}
			return playerVersion;
		}
		protected string GetPlayerVersionLineFromResources() {
			string resourceName = "DevExpress.ExpressApp.Mobile.Resources.Static.main.config.js";
			string mainConfig = MobileResourcesHttpHandlerHelper.ReadResourceStringFromCurrentAssembly(resourceName);
			// The config must contain Environment.NewLine; otherwise IndexOf returns -1 and
			// Substring throws.
			return mainConfig.Substring(0, mainConfig.IndexOf(Environment.NewLine));
		}
		string RemoveBundlesVersionFromPath(string path) {
			return path.Replace("@" + GetPlayerVersion(), "");
		}
		string RemoveVersionAndStartingSlash(string path) {
			if(path.StartsWith("/")) {
				path = path.Substring(1);
			}
			if(!path.Contains("18.1.15.0")) {
				return path;
			}
			return path.Substring(path.IndexOf("18.1.15.0") + "18.1.15.0".Length + 1);
		}
		/// <summary>
		/// The bundle version is removed before the folder version, and the result is the name that
		/// every reader receives.
		/// </summary>
		protected virtual string ProcessPath(string path) {
			path = RemoveBundlesVersionFromPath(path);
			path = RemoveVersionAndStartingSlash(path);
			return path;
		}

		/// <summary>
		/// Modifies content from the file-system or modules reader, and content from any reader
		/// whose path contains "modules".
		/// </summary>
		protected virtual bool NeedToModifyMobileResource(IMobileResourcesReader mobileResourcesReader, string resourcePath, byte[] contents) {
			return mobileResourcesReader is FileSystemResourcesReader ||
				mobileResourcesReader is ModulesResourcesReader ||
				resourcePath.Contains("modules");
		}

		protected virtual byte[] GetModifiedMobileResource(IMobileResourcesReader mobileResourcesReader, string resourcePath, byte[] contents) {
			return this.MobileApplication.RaiseModifyMobileResource(resourcePath, contents);
		}

		/// <summary>
		/// The order of the list sets priority, because ProcessRequest stops at the first reader
		/// that finds the resource.
		/// </summary>
		protected virtual void CreateMobileResourcesReaders(List<IMobileResourcesReader> readersList) {
			readersList.Add(new FileSystemResourcesReader());
			readersList.Add(new XafMobileAssemblyResourcesReader());
			readersList.Add(new ModulesResourcesReader());
			readersList.Add(new FileDownloaderResourcesReader());
			readersList = this.MobileApplication.RaiseCustomizeMobileResourcesReadersList(readersList);
		}

		protected virtual void CompleteRequestInCaseOf404(HttpContext context) {
			context.ApplicationInstance.CompleteRequest();
		}

		#region IHttpHandler Members

		/// <summary>
		/// Redirects to the versioned player path when needed; otherwise asks each resources reader in
		/// turn for the resource, lets the application modify it, and writes it out. A resource that no
		/// reader has ends the request with 404.
		/// </summary>
		public void ProcessRequest(HttpContext context) {
			string redirectPath;
			if(NeedRedirect(context.Request.Path, out redirectPath)) {
				context.Response.Redirect(redirectPath, false);
				return;
			}
			// New readers are built for each request, and each is set up just before it is asked
			// for the resource.
			string resourcePath = ProcessPath(context.Request.Path);
			List<IMobileResourcesReader> readers = new List<IMobileResourcesReader>();
			CreateMobileResourcesReaders(readers);
			foreach(IMobileResourcesReader reader in readers) {
				reader.Setup(this);
				byte[] contents;
				if(reader.TryReadResource(resourcePath, out contents)) {
					// The reader and path decide whether the application's modify event can
					// rewrite the bytes.
					if(NeedToModifyMobileResource(reader, resourcePath, contents)) {
						contents = GetModifiedMobileResource(reader, resourcePath, contents);
					}
					// The MIME type comes from the extension of the processed path, not from the
					// original URL.
					context.Response.ContentType = MimeMapping.GetMimeMapping(resourcePath);
					context.Response.OutputStream.Write(contents, 0, contents.Length);
					return;
				}
			}
			// Reached only when no reader returns true.
			context.Response.StatusCode = 404;
			CompleteRequestInCaseOf404(context);
		}

		/// <summary>
		/// Returning false keeps ASP.NET from reusing this instance for another request.
		/// </summary>
		public bool IsReusable {
			get { return false; }
		}

		#endregion
	}
}
