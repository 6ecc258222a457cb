/*
 * Wraps an optional inner dashboard storage so that each storage operation raises an event through
 * the IEventStorageProvider. Adding and saving raise their event first and fall back to the inner
 * storage only when the handler leaves Handled false. Listing and loading query the inner storage
 * first, when present, then let the event replace the result. With no usable inner storage, an
 * unhandled add or save throws InvalidOperationException.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardWeb;
using System.Xml.Linq;
using System.Xml;

namespace DevExpress.DashboardWeb.Native {
	class EventDashboardStorageWrapper : IEditableDashboardStorage {
		readonly IEventStorageProvider events;
		readonly IDashboardStorage innerStorage;

		public IDashboardStorage InnerStorage { get { return innerStorage; } }

		public EventDashboardStorageWrapper(IEventStorageProvider events, IDashboardStorage dashboardStorage) {
			this.events = events;
			this.innerStorage = dashboardStorage;
		}

		string IEditableDashboardStorage.AddDashboard(System.Xml.Linq.XDocument dashboard, string dashboardName) {
			DashboardAddingWebEventArgs args = new DashboardAddingWebEventArgs(dashboard, dashboardName);
			events.RaiseDashboardAdding(args);
			// Adding needs the inner storage to also be editable: a plain, non-null
			// IDashboardStorage still leads to the exception below.
			IEditableDashboardStorage editableStorage = innerStorage as IEditableDashboardStorage;
			// When the add is unhandled, args.DashboardXml is stored rather than the original
			// argument, so a handler's replacement document is the one that gets saved.
			if(!args.Handled) {
				if(editableStorage != null)
					return editableStorage.AddDashboard(args.DashboardXml, dashboardName);
				else
					throw new InvalidOperationException("The dashboard cannot be added. To add the dashboard, handle the DashboardAdding event or implement the IEditableDashboardStorage interface, create an instance with the corresponding type and pass it to ASPxDashboard.SetDashboardStorage.");
			} else {
				// A handled add returns whatever id the handler set on the args.
				return args.DashboardId;
			}
		}

		void IDashboardStorage.SaveDashboard(string dashboardID, XDocument dashboard) {
			DashboardSavingWebEventArgs args = new DashboardSavingWebEventArgs(dashboardID, dashboard);
			events.RaiseDashboardSaving(args);
			if(!args.Handled) {
				if(innerStorage != null) {
					// Passes the original id and document rather than reading them back from args.
					innerStorage.SaveDashboard(dashboardID, dashboard);
				} else {
					throw new InvalidOperationException("The dashboard cannot be saved. To save the dashboard, handle the DashboardSaving event or specify a dashboard storage using ASPxDashboard.SetDashboardStorage.");
				}
			}
		}

		IEnumerable<DashboardInfo> IDashboardStorage.GetAvailableDashboardsInfo() {
			// Starts from an empty list so the event still runs without inner storage. ToList
			// copies the inner sequence, so handlers work on a separate list.
			List<DashboardInfo> dashboards = new List<DashboardInfo>();
			if(innerStorage != null) {
				dashboards = innerStorage.GetAvailableDashboardsInfo().ToList();
			}
			RequestDashboardIDsWebEventArgs args = new RequestDashboardIDsWebEventArgs(dashboards);
			events.RaiseRequestDashboardIDs(args);
			// Returns args.DashboardIDs as the handlers leave it.
			return args.DashboardIDs;
		}

		XDocument IDashboardStorage.LoadDashboard(string dashboardID) {
			// Stays null without inner storage, so the result is null unless a loading handler
			// supplies XML.
			XDocument dashboardXml = null;
			if(innerStorage != null) {
				dashboardXml = innerStorage.LoadDashboard(dashboardID);
			}
			DashboardLoadingWebEventArgs args = new DashboardLoadingWebEventArgs(dashboardID, dashboardXml);
			events.RaiseDashboardLoading(args);
			return args.DashboardXml;
		}

	}
}
