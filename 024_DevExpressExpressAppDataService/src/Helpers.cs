/*
 * Builds and parses HTTP Basic authorization headers, computes weak ETags and sniffed MIME types
 * for binary or image member values, keeps per-request values in a WCF instance context or the
 * ASP.NET request items, and pools WCF service instances. The value manager reaches its storage
 * through the current OperationContext first and HttpContext second. The instance provider shares
 * a stack of idle objects and an active count under one lock. When the last active instance is
 * released, an idle timer starts, and after it fires the pool is trimmed back to its minimum size.
 */
using System;
using System.Collections.Generic;
using System.Data.Services.Client;
using System.Linq;
using System.Security.Cryptography;
using System.ServiceModel;
using System.ServiceModel.Dispatcher;
using System.Threading;
using System.Web;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DataService;
using DevExpress.ExpressApp.DataService.Client;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata;
using System.Drawing.Imaging;
using System.Drawing;
using System.Text;

namespace DevExpress.ExpressApp.DataService {
	public class BasicAuthenticationHelper {
		/// <summary>
		/// For user "a" and password "b" this yields "Basic YTpi": the UTF-8 bytes of "a:b" encoded
		/// as Base64.
		/// </summary>
		public static string CreateBasicAuthorizationHeader(string userName, string password) {
			return "Basic " + Convert.ToBase64String(
				Encoding.UTF8.GetBytes(userName + ":" + password));
		}
		public static void ParseBasicAuthorizationHeader(string basicAuthenticationHeader,
			out string userName, out string password) {
			// The prefix check is case-sensitive, and any header without it is rejected before
			// decoding.
			if(!basicAuthenticationHeader.StartsWith("Basic")) {
				throw new ArgumentException("basicAuthenticationHeader should starts with 'Basic' reserved word");
			}
			string[] basicAuthenticationHeaderParts = basicAuthenticationHeader.Split(' ');
			// Only the last space-separated token is decoded, so extra spaces before it are
			// tolerated; a token that is not valid Base64 makes FromBase64String throw.
			byte[] bytes = Convert.FromBase64String(basicAuthenticationHeaderParts.Last());
			string decodedHeader = Encoding.UTF8.GetString(bytes);
			// Splitting at the first colon only lets passwords contain colons: "a:b:c" gives user
			// "a" and password "b:c"; with no colon, user and password both receive the whole
			// decoded text.
			string[] userNameAndPasswordParts = decodedHeader.Split(new char[] { ':' }, 2);
			userName = userNameAndPasswordParts.First();
			password = userNameAndPasswordParts.Last();
		}
	}

	namespace Client {
		public class XafDataServiceClientHelper {
			[Obsolete("Use DevExpress.ExpressApp.DataService.BasicAuthenticationHelper.CreateBasicAuthorizationHeader instead.")]
			public static string CreateBasicAuthorizationHeader(string userName, string password) {
				return BasicAuthenticationHelper.CreateBasicAuthorizationHeader(userName, password);
			}
		}
	}

	public class StreamHelper {
		/// <summary>
		/// Scans every installed encoder and keeps the last one whose format GUID matches,
		/// returning an empty string when none does.
		/// </summary>
		static string GetImageFormatMimeType(ImageFormat imageFormat) {
			string result = "";
			foreach(ImageCodecInfo encoder in ImageCodecInfo.GetImageEncoders()) {
				if(imageFormat.Guid == encoder.FormatID) {
					result = encoder.MimeType;
				}
			}
			return result;
		} 
		/// <summary>
		/// Formats with no installed encoder fall back to the BMP encoder's MIME type.
		/// </summary>
		static string FindImageFormatMimeType(ImageFormat imageFormat) {
			string result = GetImageFormatMimeType(imageFormat);
			if(string.IsNullOrEmpty(result)) {
				result = GetImageFormatMimeType(ImageFormat.Bmp);
			}
			return result;
		}
		/// <summary>
		/// The tag is a weak ETag over the SHA-1 of the stored bytes; an Image value is first
		/// converted to its storage bytes, and null is returned when there is no data to hash.
		/// </summary>
		public static string GetStreamETag(object entity, IMemberInfo memberInfo) {
			object value = memberInfo.GetValue(entity);
			byte[] streamData = value as byte[];
			if(streamData == null || streamData.Length == 0) {
				Image image = value as Image;
				if(image != null) {
					streamData = (byte[])new ImageValueConverter().ConvertToStorageType(image);
				}
			}
			if(streamData != null && streamData.Length > 0) {
				string hashString = null;
				using(SHA1Managed hash = new SHA1Managed()) {
					hashString = Convert.ToBase64String(hash.ComputeHash(streamData));
				}
				return string.Format("W/\"{0}\"", hashString);
			}
			return null;
		}
		public static string GetMimeType(object value) {
			byte[] bytes = value as byte[];
			if(bytes != null && bytes.Length > 0) {
				// Signatures are tested in a fixed order and the first match wins; the PNG test
				// starts at offset 1, skipping the first byte.
				if(IsMaskMatch(bytes, 0, 0x4d, 0x4d) || IsMaskMatch(bytes, 0, 0x49, 0x49)) {
					return "image/tiff";
				}
				if(IsMaskMatch(bytes, 1, 0x50, 0x4e, 0x47)) {
					return "image/png";
				}
				if(IsMaskMatch(bytes, 0, 0x47, 0x49, 0x46, 0x38)) {
					return "image/gif";
				}
				if(IsMaskMatch(bytes, 0, 0xff, 0xd8)) {
					return "image/jpeg";
				}
				if(IsMaskMatch(bytes, 0, 0x42, 0x4d)) {
					return "image/bmp";
				}
			}
			// A byte array that matched no signature is not an Image, so it ends with null.
			Image image = value as Image;
			if(image != null) {
				return FindImageFormatMimeType(image.RawFormat);
			}
			return null;
		}
		private static bool IsMaskMatch(byte[] bytes, int offset, params byte[] mask) {
			// Rejecting arrays shorter than offset plus mask length keeps indexing in range: a
			// 3-byte array checked against the PNG mask at offset 1 needs 4 bytes and returns
			// false.
			if(bytes == null || bytes.Length < offset + mask.Length) {
				return false;
			}
			for(int i = 0; i < mask.Length; i++) {
				if(bytes[offset + i] != mask[i]) {
					return false;
				}
			}
			return true;
		}
	}

	public class WcfInstanceContextValueManager<ValueType> : IValueManager<ValueType> {
		private string key;
		public WcfInstanceContextValueManager(string key) {
			this.key = key;
		}
		/// <summary>
		/// Inside a WCF call one storage per instance context is shared by every key of this value
		/// type; otherwise the request items hold one storage per key; outside both, null is
		/// returned and reads give default while writes are dropped.
		/// </summary>
		private InstanceContextStorage<ValueType> GetCurrentInstanceStorage() {
			if(OperationContext.Current != null) {
				InstanceContextStorage<ValueType> instanceContextStorage = OperationContext.Current.InstanceContext.Extensions.Find<InstanceContextStorage<ValueType>>();
				if(instanceContextStorage == null) {
					instanceContextStorage = new InstanceContextStorage<ValueType>();
					OperationContext.Current.InstanceContext.Extensions.Add(instanceContextStorage);
				}
				return instanceContextStorage;
			} else if(HttpContext.Current != null) {
				InstanceContextStorage<ValueType> result = HttpContext.Current.Items[key] as InstanceContextStorage<ValueType>;
				if(result == null) {
					result = new InstanceContextStorage<ValueType>();
					HttpContext.Current.Items.Add(key, result);
				}
				return result;
			}
			return null;
		}
		#region IValueManager<ValueType> Members
		public ValueType Value {
			get {
				ValueType result = default(ValueType);
				InstanceContextStorage<ValueType> instanceStorage = GetCurrentInstanceStorage();
				if(instanceStorage != null) {
					// A missing key leaves result at its default value.
					instanceStorage.TryGetValue(key, out result);
				}
				return result;
			}
			set {
				InstanceContextStorage<ValueType> instanceStorage = GetCurrentInstanceStorage();
				if(instanceStorage != null) {
					instanceStorage[key] = value;
				}
			}
		}
		/// <summary>
		/// Clearing stores the default value under the key rather than removing it.
		/// </summary>
		public void Clear() {
			InstanceContextStorage<ValueType> instanceStorage = GetCurrentInstanceStorage();
			if(instanceStorage != null) {
				GetCurrentInstanceStorage()[key] = default(ValueType);
			}
		}
		public bool CanManageValue {
			get { return true; }
		}
		#endregion
	}
	/// <summary>
	/// Being an IExtension lets the dictionary be found later through
	/// InstanceContext.Extensions.Find; attach and detach need no work.
	/// </summary>
	public class InstanceContextStorage<ValueType> : Dictionary<string, ValueType>, IExtension<InstanceContext> {
		#region IExtension<InstanceContext> Members
		public void Attach(InstanceContext owner) {
		}
		public void Detach(InstanceContext owner) {
		}
		#endregion
	}
	public class ObjectPoolingInstanceProvider : IInstanceProvider {
		private const int idleTimeout = 300000;
		private int minPoolSize;
		private Type instanceType;
		private Stack<Object> pool;
		private int activeObjectsCount;
		private System.Timers.Timer idleTimer;
		private object poolLock = new object();
		public ObjectPoolingInstanceProvider(Type instanceType, int minPoolSize) {
			this.minPoolSize = minPoolSize;
			this.instanceType = instanceType;
			pool = new Stack<Object>();
			activeObjectsCount = 0;
			// The interval is in milliseconds, so trimming runs five minutes after the pool goes
			// idle.
			idleTimer = new System.Timers.Timer(300000);
			idleTimer.Elapsed += idleTimer_Elapsed;
			// Prefills minPoolSize instances; Activator.CreateInstance requires instanceType to
			// have a public parameterless constructor.
			Initialize();
		}
		#region IInstanceProvider Members
		object IInstanceProvider.GetInstance(InstanceContext instanceContext) {
			return ((IInstanceProvider)this).GetInstance(instanceContext, null);
		}
		/// <summary>
		/// Reuses the most recently released object when one is pooled, otherwise creates one.
		/// Stopping the timer keeps trimming from starting while an instance is in use.
		/// </summary>
		object IInstanceProvider.GetInstance(InstanceContext instanceContext, System.ServiceModel.Channels.Message message) {
			object instance = null;
			lock(poolLock) {
				if(pool.Count > 0) {
					instance = pool.Pop();
				}
				else {
					instance = CreateNewPoolObject();
				}
				activeObjectsCount++;
			}
			WritePoolMessage(ResourceHelper.GetString("MsgNewObject"));
			idleTimer.Stop();
			return instance;
		}
		void IInstanceProvider.ReleaseInstance(InstanceContext instanceContext, object instance) {
			lock(poolLock) {
				pool.Push(instance);
				activeObjectsCount--;
				WritePoolMessage(ResourceHelper.GetString("MsgObjectPooled"));
				// Only the release that brings the active count to zero starts the idle countdown.
				if(activeObjectsCount == 0) {
					idleTimer.Start();
				}
			}
		}
		#endregion
		private void Initialize() {
			for(int i = 0; i < minPoolSize; i++) {
				pool.Push(CreateNewPoolObject());
			}
		}
		private object CreateNewPoolObject() {
			return Activator.CreateInstance(instanceType);
		}
		void idleTimer_Elapsed(object sender, System.Timers.ElapsedEventArgs args) {
			// Stopping first makes the timer fire once per idle period. The count is checked again
			// under the lock because a request may have started after the timer fired. With
			// minPoolSize 2 and 5 pooled objects, 3 are popped and disposed if disposable.
			idleTimer.Stop();
			lock(poolLock) {
				if(activeObjectsCount == 0) {
					while(pool.Count > minPoolSize) {
						WritePoolMessage(ResourceHelper.GetString("MsgObjectRemoving"));
						object obj = pool.Pop();
						if(obj is IDisposable) {
							((IDisposable)obj).Dispose();
						}
					}
				}
			}
		}
		private void WritePoolMessage(string message) {
			// The previous console color is saved and restored so only this line prints in red.
			ConsoleColor color = Console.ForegroundColor;
			Console.ForegroundColor = ConsoleColor.Red;
			Console.WriteLine(message);
			Console.ForegroundColor = color;
		}
	}
	public class ResourceHelper {
		/// <summary>
		/// Returns the key unchanged, so pool messages print the key text itself, such as
		/// "MsgNewObject".
		/// </summary>
		public static string GetString(string key) {
			return key;
		}
	}
}
