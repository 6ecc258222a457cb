/*
 * Form layout for dialogs: it turns on caption alignment, hands client state, client properties
 * and post data handling to a dialog layout manager, and renders through the dialog layout
 * control. The manager gets delegates rather than values, so it reads client state and post data
 * when it needs them, not when it is built.
 */
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	[ToolboxItem(false)]
	public class BootstrapDialogFormLayout : BootstrapFormLayout, IDialogFormLayout, IDialogInnerControl {
		protected internal readonly DialogLayoutManager DialogLayoutManager;
		public BootstrapDialogFormLayout() {
			// Set here even though the Bootstrap base hides this property from designers.
			AlignItemCaptions = true;
			DialogLayoutManager = new BootstrapDialogLayoutManager(this,
				() => ClientObjectState,
				GetClientObjectStateValue<string>,
				() => PostDataCollection);
		}
		protected override BootstrapFormLayoutControl CreateFormLayoutControl() { return new BootstrapDialogLayoutControl(this); }
		protected override Hashtable GetClientObjectState() { return DialogLayoutManager.GetClientObjectState(); }
		/// <summary>
		/// Returns true, so post data can load while child controls are being created.
		/// </summary>
		protected override bool CanLoadPostDataOnCreateControls() { return true; }
		public override bool IsClientSideAPIEnabled() { return true; }
		protected override string GetClientObjectClassName() { return BootstrapRenderUtils.GetClientObjectClassName<BootstrapDialogFormLayout>(); }
		/// <summary>
		/// Caption lookup takes the first nested control it finds.
		/// </summary>
		protected internal override NestedControlSearchMode GetNestedControlForCaptionSearchMode() { return NestedControlSearchMode.FirstFound; }
		/// <summary>
		/// Base properties are collected first, and then the manager adds its own to the same
		/// dictionary.
		/// </summary>
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			DialogLayoutManager.InjectClientObjectProperties(properties);
		}

		void IDialogInnerControl.AddContent(WebControl control) { Controls.Add(control); }
		ASPxWebControl IDialogInnerControl.Control { get { return this; } }
		DialogLayoutManager IDialogFormLayout.GetDialogLayoutManager() { return DialogLayoutManager; }
	}
}
