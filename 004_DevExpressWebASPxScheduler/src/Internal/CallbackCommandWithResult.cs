/*
 * Base for scheduler callback commands that return a result. ParseParameters either keeps the
 * whole parameter string in CallbackParams or splits it into per-view checksum lists and the
 * command's own argument. It splits only when client rendering of views is on and the marker
 * appears anywhere in the string. Subclasses read CallbackParams after calling it.
 * GetCallbackResult then returns either the stored CallbackResult or a table of JSON pieces.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using System.Collections;
using DevExpress.Web.Internal;
using System.Web.UI;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.XtraScheduler.Commands;
using DevExpress.Utils.Commands;
using DevExpress.Web.ASPxScheduler.Commands;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public abstract class CallbackCommandWithResult : SchedulerCallbackCommand {
		protected internal const string ViewClientRenderingMark = "dxViewClientRendering";

		Dictionary<string, CheckSumsList> viewsCheckSums;
		object callbackResult;
		protected string CallbackParams { get; set; }
		protected Dictionary<string, CheckSumsList> ViewsCheckSums {
			get {
				if (viewsCheckSums == null)
					viewsCheckSums = new Dictionary<string, CheckSumsList>();
				return viewsCheckSums;
			}
		}

		protected CallbackCommandWithResult(ASPxScheduler control) : base(control) { }
		protected internal object CallbackResult { 
			get { return callbackResult; } 
			set { callbackResult = value; }
		}
		/// <summary>
		/// With client rendering on, selectionJson is added to the common table, and the active
		/// view's checksum list goes to InitCheckSums; that list is null if the client sent none
		/// for this view. Otherwise the stored CallbackResult is returned as is.
		/// </summary>
		protected internal virtual object GetCallbackResult() {
			if (Control.IsClientRenderForViewsEnabled()) {
				List<string> viewCheckSums = GetViewCheckSums(Control.ActiveViewType);
				Hashtable res = GetCommonCallbackResult(null);
				res.Add("selectionJson", Control.StateBlock.GetSelectionJson());
				Control.ViewInfo.InitCheckSums(viewCheckSums);
				return res;
			}
			return CallbackResult;
		}
		/// <summary>
		/// The navigation-buttons entry is added only when the RenderNavigationButtons flag is set
		/// in UserChangeActions. GetCallbackResult passes null checksums here.
		/// </summary>
		protected internal virtual Hashtable GetCommonCallbackResult(Hashtable appointmentsCheckSums) {
			Hashtable commonCallbackResult = new Hashtable();
			commonCallbackResult.Add("appointmentsJson", Control.GetAppointmentsCallbackResultJson(appointmentsCheckSums));
			commonCallbackResult.Add("relatedControlsResultJson", Control.GetRelatedControlsCallbackResultJson());
			if ((Control.UserChangeActions & ASPxSchedulerChangeAction.RenderNavigationButtons) != 0)
				commonCallbackResult.Add("navigationButtonsBlock", Control.NavigationButtonsBlock.GetCallbackResultJson());
			return commonCallbackResult;
		}
		/// <summary>
		/// True only when a list is given and its entry at index 7, read as an integer, differs
		/// from the visible resource count.
		/// </summary>
		bool IsResourceCollectionChanged(List<string> viewsCheckSums) {
			return viewsCheckSums != null && 
				Control.ViewInfo.View.VisibleResources.Count != Convert.ToInt32(viewsCheckSums[7]);
		}
		protected internal bool IsViewClientRendering(string parameters) {
			return parameters.Contains(ViewClientRenderingMark);
		}
		protected internal virtual bool CanGetCallbackResult() {
			return true;
		}
		protected internal virtual bool CanGetViewCallbackResult() {
			return ViewsCheckSums.Count > 0;
		}
		/// <summary>
		/// Example: "dxViewClientRendering|b|Day:1;Week:2|x" takes its checksums from
		/// "Day:1;Week:2" and sets CallbackParams to "x". With exactly three pieces CallbackParams
		/// is empty, and with fewer than three the indexing throws.
		/// </summary>
		protected internal override void ParseParameters(string parameters) {
			if (Control.IsClientRenderForViewsEnabled() && IsViewClientRendering(parameters)) {
				List<string> splitResult = parameters.Split('|').ToList<string>();
				ParseViewsCheckSums(GetViewsCheckSumsArgs(splitResult));
				this.CallbackParams = GetCallbackCommandArgs(splitResult);
			}
			else this.CallbackParams = parameters;
   		}
		protected string GetViewsCheckSumsArgs(List<string> splitResult) {
			return splitResult[2];
		}
		protected string GetCallbackCommandArgs(List<string> splitResult) {
			if (splitResult.Count <= 3)
				return string.Empty;
			return splitResult[3];
		}
		/// <summary>
		/// "Day:1:2;Week:3" maps Day to [1,2] and Week to [3]. A repeated view name makes
		/// Dictionary.Add throw, and nothing clears entries left by an earlier parse.
		/// </summary>
		protected void ParseViewsCheckSums(string parameters) {
			List<string> viewCheckSums = parameters.Split(';').ToList<string>();
			foreach (string view in viewCheckSums) {
				List<string> viewCheckSumsList = view.Split(':').ToList<string>();
				ViewsCheckSums.Add(ParseViewName(viewCheckSumsList), ParseCheckSums(viewCheckSumsList));
			}
		}
		protected string ParseViewName(List<string> viewCheckSumsList) {
			return viewCheckSumsList[0];
		}
		protected CheckSumsList ParseCheckSums(List<string> viewCheckSumsList) {
			CheckSumsList CheckSumsList = new CheckSumsList();
			for (int i = 1; i < viewCheckSumsList.Count; i++) {
				CheckSumsList.Add(viewCheckSumsList[i]);
			}
			return CheckSumsList;
		}
		/// <summary>
		/// A key matches only if it equals the enum's ToString text exactly; returns null when none
		/// matches.
		/// </summary>
		protected List<string> GetViewCheckSums(SchedulerViewType viewType) {
			foreach (string contextType in ViewsCheckSums.Keys) {
				if (contextType == viewType.ToString())
					return ViewsCheckSums[contextType];
			}
			return null;
		}
		protected class CheckSumsList : List<string> { }
	}
}
