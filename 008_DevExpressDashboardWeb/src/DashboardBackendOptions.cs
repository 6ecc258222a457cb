/*
 * Holds a dashboard backend's address and the extra HTTP headers to send with its requests. The
 * header dictionary is created empty at construction, so it is never null on a fresh instance.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.DashboardWeb {
	public class DashboardBackendOptions {
		public DashboardBackendOptions() {
			RequestHttpHeaders = new Dictionary<string, string>();
		}

		[
		DefaultValue(""),
		NotifyParentProperty(true),
		DXDescription("DevExpress.DashboardWeb.DashboardBackendOptions,Uri")
		]
		public string Uri { get; set; }

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DXDescription("DevExpress.DashboardWeb.DashboardBackendOptions,RequestHttpHeaders")
		]
		public Dictionary<string, string> RequestHttpHeaders { get; protected set; }

		[EditorBrowsable(EditorBrowsableState.Never)]
		public void Assign(DashboardBackendOptions backendOptions) {
			if(backendOptions != null) {
				Uri = backendOptions.Uri;
				// This copies the reference, so both objects then share one header dictionary. A
				// null argument leaves this object unchanged.
				RequestHttpHeaders = backendOptions.RequestHttpHeaders;
			}
		}
	}
}
