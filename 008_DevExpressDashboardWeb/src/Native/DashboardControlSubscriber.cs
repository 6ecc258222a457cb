/*
 * Routes dashboard requests from the ASP.NET pipeline to a shared RequestManager. The base class
 * accepts only GET or POST requests whose path ends with DXDD.axd, compared ignoring case, and
 * forwards the context. The module subscriber matches only during the ResolveRequestCache event
 * and takes the current HttpContext. The handler subscriber reports the session behavior held in
 * the static DashboardBootstrapper setting.
 */
using System;
using System.Web.SessionState;
using DevExpress.Web;

namespace DevExpress.DashboardWeb.Native {
	public class DashboardControlSubscriberBase {
		readonly RequestManager requestManager;
		public DashboardControlSubscriberBase(RequestManager requestManager) {
			this.requestManager = requestManager;
		}
		public void ProcessRequest(System.Web.HttpContext context) {
			requestManager.ProcessRequest(context);
		}
		public bool RequestRecipient(System.Web.HttpRequest request) {
			// For example, GET /app/dxdd.AXD and POST /DXDD.axd match, while PUT /DXDD.axd or GET
			// /DXDD.axd/extra do not.
			return (request.HttpMethod == "GET" || request.HttpMethod == "POST") && request.Path.EndsWith("DXDD.axd", StringComparison.OrdinalIgnoreCase);
		}
	}

	public class DashboardControlModuleSubscriber : DashboardControlSubscriberBase, IHttpModuleSubscriber {
		public DashboardControlModuleSubscriber(RequestManager requestManager) : base(requestManager) {
		}
		public void ProcessRequest() {
			System.Web.HttpContext context = System.Web.HttpContext.Current;
			ProcessRequest(context);
		}

		public bool RequestRecipient(System.Web.HttpRequest request, RequestEvent requestEvent) {
			return requestEvent == RequestEvent.ResolveRequestCache && RequestRecipient(request);
		}
	}

	public class DashboardControlHandlerSubscriber : DashboardControlSubscriberBase, IHttpHandlerSubscriber {
		public SessionStateBehavior SessionStateBehavior {
			get { return DevExpress.DashboardWeb.DashboardBootstrapper.SessionState; }
		}
		public DashboardControlHandlerSubscriber(RequestManager requestManager) : base(requestManager) {
		}
	}
}
