/*
 * Turns client-side permission requests into server permission requests for an underlying
 * processor. A Read request with a target object and member name is first answered from the
 * adapter facade's is-granted cache. Otherwise the object space is taken from the request or from
 * the wrapper's default, and a persisted object of a secured type is swapped for its real
 * counterpart through the adapter facade. That mapping is cached per object space and target
 * object. A ServerPermissionRequest is then built with an expression evaluator that is kept across
 * calls while the object space stays the same.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
namespace DevExpress.ExpressApp.Security {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[DXHelpExclude(true)]
	public class PermissionRequestProcessorWrapper : IPermissionRequestProcessor {
		/// <summary>
		/// Holds one real-object lookup result: the object the adapter facade resolved and the
		/// object space it belongs to.
		/// </summary>
		class RealObjectContainer {
			public IObjectSpace RealObjectSpace { get; set; }
			public object RealObject { get; set; }
		}
		private IPermissionRequestProcessor requestProcessor;
		private IObjectSpace objectSpace;
		private IAdapterFacade adapterFacade;
		private SecurityExpressionEvaluator expressionEvaluator;
		/// <summary>
		/// Two-level cache keyed first by request object space, then by target object; this class
		/// only adds entries, so GetRealObject runs once per pair.
		/// </summary>
		private Dictionary<object, Dictionary<object, RealObjectContainer>> realObjectDictionary = new Dictionary<object, Dictionary<object, RealObjectContainer>>();
		public PermissionRequestProcessorWrapper(IPermissionRequestProcessor requestProcessor, IObjectSpace objectSpace, IAdapterFacade adapterFacade) {
			// objectSpace is not checked; it is used only when a request carries no object space
			// of its own.
			Guard.ArgumentNotNull(requestProcessor, "requestProcessor");
			Guard.ArgumentNotNull(adapterFacade, "adapterFacade");
			this.requestProcessor = requestProcessor;
			this.objectSpace = objectSpace;
			this.adapterFacade = adapterFacade;
		}
		/// <summary>
		/// Returns the owning ObjectView's type when the requested type is not assignable from it,
		/// e.g. a request for type A inside a view of unrelated type B yields B. It returns null
		/// when the object space is not a BaseObjectSpace, has no ObjectView owner, or the view
		/// shows the requested type or a subtype.
		/// </summary>
		private Type GetAssociatedType(IObjectSpace objectSpace, Type type) {
			BaseObjectSpace baseObjectSpace = objectSpace as BaseObjectSpace;
			if(baseObjectSpace != null) {
				ObjectView objectView = baseObjectSpace.Owner as ObjectView;
				if(objectView != null) {
					Type viewAssociatedType = objectView.ObjectTypeInfo != null ? objectView.ObjectTypeInfo.Type : null;
					if(viewAssociatedType != null && !type.IsAssignableFrom(viewAssociatedType)) {
						return viewAssociatedType;
					}
				}
			}
			return null;
		}
		/// <summary>
		/// A lookup needs both a target object and a non-empty member name; otherwise it reports a
		/// miss with isGrantedResult false.
		/// </summary>
		private bool TryGetResultInCache(object targetObject, string memberName, out bool isGrantedResult) {
			bool result = false;
			isGrantedResult = false;
			if(targetObject != null && !string.IsNullOrEmpty(memberName)) {
				result = adapterFacade.TryGetIsGrantedCache(targetObject, memberName, out isGrantedResult);
			}
			return result;
		}
		public bool IsGranted(IPermissionRequest permissionRequest) {
			Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
			PermissionRequest request = (PermissionRequest)permissionRequest;
			bool isGranted = false;
			// Only Read requests consult the cache, and the debug assertion expects every cache
			// hit to be a granted result.
			if(request.Operation == "Read" && TryGetResultInCache(request.TargetObject, request.MemberName, out isGranted)) {
				System.Diagnostics.Debug.Assert(isGranted);
			} else {
				object targetObject = null;
				IObjectSpace requestObjectSpace = request.ObjectSpace != null ? request.ObjectSpace : objectSpace;
				System.Type viewAssociatedType = GetAssociatedType(requestObjectSpace, request.ObjectType);
				// New objects are not resolved, so targetObject stays null and the server request
				// carries no target object.
				if(requestObjectSpace != null && request.TargetObject != null && !requestObjectSpace.IsNewObject(request.TargetObject)) {
					targetObject = request.TargetObject;
					// Data view and instant feedback records are passed on as they are, without a
					// real-object lookup.
					if(!(targetObject is XafDataViewRecord) && !(targetObject is XafInstantFeedbackRecord)) {
						ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(targetObject.GetType());
						if(typeInfo != null && SecurityStrategy.IsSecuredType(typeInfo.Type)) {
							Dictionary<object, RealObjectContainer> requestObjectSpaceDictionary;
							RealObjectContainer realObjectContainer = null;
							if(!realObjectDictionary.TryGetValue(requestObjectSpace, out requestObjectSpaceDictionary)) {
								requestObjectSpaceDictionary = new Dictionary<object, RealObjectContainer>();
								this.realObjectDictionary.Add(requestObjectSpace, requestObjectSpaceDictionary);
							}
							if(!requestObjectSpaceDictionary.TryGetValue(targetObject, out realObjectContainer)) {
								realObjectContainer = new RealObjectContainer();
								IObjectSpace realObjectSpace;
								realObjectContainer.RealObject = adapterFacade.GetRealObject(targetObject, requestObjectSpace, out realObjectSpace);
								realObjectContainer.RealObjectSpace = realObjectSpace;
								requestObjectSpaceDictionary.Add(targetObject, realObjectContainer);
							}
							// From here on, the real object and its object space stand in for the
							// requested ones.
							requestObjectSpace = realObjectContainer.RealObjectSpace;
							targetObject = realObjectContainer.RealObject;
						} else {
							// A persisted object whose type is not secured is granted directly,
							// without asking the processor.
							isGranted = true;
						}
					}
				}
				if(!isGranted) {
					// The evaluator is rebuilt when none exists or the object space has changed,
					// and on every call if the facade cannot handle the object space.
					if(expressionEvaluator == null || !adapterFacade.CanHandle(requestObjectSpace) || expressionEvaluator.ObjectSpace != requestObjectSpace) {
						expressionEvaluator = new SecurityExpressionEvaluator(requestObjectSpace);
					}
					ServerPermissionRequest serverPermissionRequest = new ServerPermissionRequest(request.ObjectType, viewAssociatedType, targetObject, request.MemberName, request.Operation, expressionEvaluator);
					isGranted = requestProcessor.IsGranted(serverPermissionRequest);
				}
			}
			return isGranted;
		}
	}
}
