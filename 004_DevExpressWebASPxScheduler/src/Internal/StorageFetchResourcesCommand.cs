/*
 * Callback commands that serialize a set of resources for the client. The base ExecuteCore asks
 * the subclass for the resources, stores them in Resources and serializes them. One subclass
 * returns all filtered resources, and the other returns those whose generated Id equals the
 * request parameter.
 */
using DevExpress.XtraScheduler;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public abstract class StorageFetchResourcesCommandBase : SchedulerStorageCommandBase {
		public StorageFetchResourcesCommandBase(ASPxSchedulerStorageControl storageControl) : base(storageControl) {
		}
		protected IEnumerable<Resource> Resources { get; set; }
		protected abstract IEnumerable<Resource> GetResources();
		protected override void ExecuteCore() {
			Resources = GetResources();
			CommandResult = StorageObjectsSerializer.SerializeResources(Resources);
		}
	}
	public class StorageFetchAllResourcesCommand : StorageFetchResourcesCommandBase {
		public StorageFetchAllResourcesCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) {
		}
		public override string Id { get { return "FETCHRESOURCES"; } }
		protected override IEnumerable<Resource> GetResources() {
			return Storage.GetFilteredResources(true);
		}
		protected override void ParseParameters(string parameters) {
		}
	}
	public class StorageGetResourceByIdCommand : StorageFetchResourcesCommandBase {
		public StorageGetResourceByIdCommand(ASPxSchedulerStorageControl storageControl) : base(storageControl) {
		}
		public override string Id { get { return "GETRESOURCEBYID"; ; } }
		string ResourceId { get; set; }
		/// <summary>
		/// The parameter string is compared with SchedulerIdHelper.GenerateResourceId, so no match
		/// gives an empty result and not an error.
		/// </summary>
		protected override IEnumerable<Resource> GetResources() {
			return Storage.GetFilteredResources(true).Where(r => SchedulerIdHelper.GenerateResourceId(r) == ResourceId);
		}
		protected override void ParseParameters(string parameters) {
			this.ResourceId = parameters;
		}
	}
}
