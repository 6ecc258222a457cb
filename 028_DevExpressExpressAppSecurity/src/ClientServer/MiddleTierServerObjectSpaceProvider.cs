/*
 * Supplies XAF object spaces for a middle-tier server on top of an
 * IMiddleTierSerializableObjectLayer. Each CreateObjectSpace call builds a new ObjectSpaceFactory.
 * That factory gives every unit of work the chain MiddleTierSerializableObjectLayerClient, then
 * SerializableObjectLayerClient over the XPO dictionary, then the provider's overridable
 * CreateUnitOfWork. Types info and the entity store both come from the global XafTypesInfo. Schema
 * updates are not supported, and the connection string is always empty.
 */
using System;
using System.ComponentModel;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC.Xpo;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Xpo.Updating;
using DevExpress.ExpressApp.DC;
namespace DevExpress.ExpressApp.Security.ClientServer {
	public class MiddleTierServerObjectSpaceProvider : IObjectSpaceProvider {
		private IMiddleTierSerializableObjectLayer securedObjectLayer;
		private SchemaUpdateMode schemaUpdateMode = SchemaUpdateMode.None;
		private CheckCompatibilityType? checkCompatibilityType = null;
		public MiddleTierServerObjectSpaceProvider(IMiddleTierSerializableObjectLayer securedObjectLayer) {
			Guard.ArgumentNotNull(securedObjectLayer, "securedObjectLayer");
			XpoTypesInfoHelper.ForceInitialize();
			this.securedObjectLayer = securedObjectLayer;
		}
		protected virtual UnitOfWork CreateUnitOfWork(IObjectLayer objectLayer) {
			return new UnitOfWork(objectLayer);
		}
		protected virtual XPObjectSpace CreateObjectSpaceCore(ITypesInfo typesInfo, XpoTypeInfoSource xpoTypeInfoSource, CreateUnitOfWorkHandler createUnitOfWork) {
			return new XPObjectSpace(typesInfo, xpoTypeInfoSource, createUnitOfWork);
		}
		public virtual IObjectSpace CreateObjectSpace() {
			// The virtual methods are passed as delegates, so subclass overrides decide the
			// concrete UnitOfWork and XPObjectSpace types.
			return ObjectSpaceFactory.CreateObjectSpace(TypesInfo, (XpoTypeInfoSource)EntityStore, securedObjectLayer, CreateUnitOfWork, CreateObjectSpaceCore);
		}
		public ITypesInfo TypesInfo {
			get {
				return XafTypesInfo.Instance;
			}
		}
		public IEntityStore EntityStore {
			get {
				// Returns whatever XpoTypeInfoSource store the global types info holds; the cast
				// in CreateObjectSpace depends on it.
				return ((TypesInfo)XafTypesInfo.Instance).FindEntityStore(typeof(XpoTypeInfoSource));
			}
		}
		public Type ModuleInfoType {
			get { return typeof(ModuleInfo); }
		}
		public SchemaUpdateMode SchemaUpdateMode {
			get { return schemaUpdateMode; }
			set { schemaUpdateMode = value; }
		}
		public CheckCompatibilityType? CheckCompatibilityType {
			get { return checkCompatibilityType; }
			set { checkCompatibilityType = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public string ConnectionString {
			// Always empty; the setter discards values.
			get { return String.Empty; }
			set { }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public IObjectSpace CreateUpdatingObjectSpace(bool allowUpdateSchema) {
			// Only the non-schema path is allowed. It returns an ordinary object space, and true
			// throws NotSupportedException.
			if(allowUpdateSchema) {
				throw new NotSupportedException();
			}
			return CreateObjectSpace();
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public void UpdateSchema() {
			throw new NotSupportedException();
		}
	}
	/// <summary>
	/// Each instance serves a single object space and creates all of that space's units of work.
	/// </summary>
	internal sealed class ObjectSpaceFactory {
		private Func<IObjectLayer, UnitOfWork> createUnitOfWork;
		private MiddleTierSecurityObjectsCache securityObjectsCache;
		private IMiddleTierSerializableObjectLayer securedObjectLayer;
		private XpoTypeInfoSource xpoTypeInfoSource;
		public ObjectSpaceFactory(XpoTypeInfoSource xpoTypeInfoSource, IMiddleTierSerializableObjectLayer securedObjectLayer, Func<IObjectLayer, UnitOfWork> createUnitOfWork) {
			this.createUnitOfWork = createUnitOfWork;
			this.securedObjectLayer = securedObjectLayer;
			this.xpoTypeInfoSource = xpoTypeInfoSource;
		}
		public static XPObjectSpace CreateObjectSpace(ITypesInfo typesInfo, XpoTypeInfoSource xpoTypeInfoSource, IMiddleTierSerializableObjectLayer securedObjectLayer, Func<IObjectLayer, UnitOfWork> createUnitOfWork, Func<ITypesInfo, XpoTypeInfoSource, CreateUnitOfWorkHandler, XPObjectSpace> createObjectSpaceCore) {
			var factory = new ObjectSpaceFactory(xpoTypeInfoSource, securedObjectLayer, createUnitOfWork);
			// The parameterless CreateUnitOfWork is handed over as the unit-of-work handler, so
			// each unit of work the object space requests gets a fresh cache.
			var result = createObjectSpaceCore(typesInfo, xpoTypeInfoSource, factory.CreateUnitOfWork);
			result.InstantFeedbackSourceResolveSession = factory.AsyncServerModeSourceResolveSession;
			result.InstantFeedbackSourceDismissSession = factory.AsyncServerModeSourceDismissSession;
			return result;
		}
		private void AsyncServerModeSourceResolveSession(ResolveSessionEventArgs args) {
			// Reuses the cache created by the most recent parameterless CreateUnitOfWork call.
			// Instant feedback sessions therefore share permission data with the object space's
			// current unit of work.
			args.Session = CreateUnitOfWork(securityObjectsCache);
		}
		private void AsyncServerModeSourceDismissSession(ResolveSessionEventArgs args) {
			// Only disposable sessions are disposed; any other session is left as is.
			var session = args.Session as IDisposable;
			if(session != null) {
				session.Dispose();
			}
		}
		private UnitOfWork CreateUnitOfWork(MiddleTierSecurityObjectsCache securityObjectCache) {
			// Every unit of work gets its own client and object layer, even when several of them
			// share one cache.
			var serializableObjectLayer = new MiddleTierSerializableObjectLayerClient(securedObjectLayer, securityObjectCache);
			var objectLayer = new SerializableObjectLayerClient(serializableObjectLayer, xpoTypeInfoSource.XPDictionary);
			return createUnitOfWork(objectLayer);
		}
		private UnitOfWork CreateUnitOfWork() {
			securityObjectsCache = new MiddleTierSecurityObjectsCache();
			return CreateUnitOfWork(securityObjectsCache);
		}
	}
}
