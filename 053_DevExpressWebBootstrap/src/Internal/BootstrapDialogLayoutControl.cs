/*
 * Holds a dialog render control that adds nothing to the form layout render control, and a dialog
 * layout manager. When an HTTP context exists, the manager keeps its bookkeeping in a Hashtable
 * that HttpUtils returns for the layout's UniqueID instead of using the base storage. View-model
 * marks and field-updated flags share that one table.
 */
using System;
using System.Collections;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapDialogLayoutControl : BootstrapFormLayoutControl {
		public BootstrapDialogLayoutControl(BootstrapDialogFormLayout dialogLayout) : base(dialogLayout) { }
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapDialogLayoutManager : DialogLayoutManager {
		public BootstrapDialogLayoutManager(BootstrapDialogFormLayout control,
			Func<Hashtable> clientStateGetter, 
			Func<string, string> clientPropertyStateGetter,
			Func<System.Collections.Specialized.NameValueCollection> postDataCollectionGetter)
			: base(control, clientStateGetter, clientPropertyStateGetter, postDataCollectionGetter) {
		}

		/// <summary>
		/// Lets each view-model object be prepared once: for an object whose identity hash is 42,
		/// the key is "ViewModelHashCode42"; the first call stores true and returns true, and later
		/// calls return false. Two objects with the same identity hash share one key.
		/// </summary>
		public override bool CanPrepareViewModel<TViewModel>(TViewModel viewModel) {
			if(!HttpUtils.HasHttpContext) return base.CanPrepareViewModel(viewModel);
			Hashtable data = GetDataContainer();
			string id = $"ViewModelHashCode{System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(viewModel)}";
			if(!data.ContainsKey(id)) { 
				data[id] = true;
				return true; 
			}
			return false;
		}
		/// <summary>
		/// An id that was never set reads as false; otherwise the stored bool is returned.
		/// </summary>
		public override bool IsFieldUpdated(string id) {
			if(!HttpUtils.HasHttpContext) return base.IsFieldUpdated(id);
			var data = GetDataContainer();
			return data.ContainsKey(id) && (bool)data[id];
		}
		/// <summary>
		/// Without an HTTP context the base storage is used, so this method and IsFieldUpdated must
		/// take the same path.
		/// </summary>
		public override void SetIsFieldUpdated(string id, bool value) {
			if(!HttpUtils.HasHttpContext) { base.SetIsFieldUpdated(id, value); return; }
			var data = GetDataContainer();
			data[id] = value;
		}
		Hashtable GetDataContainer() { return HttpUtils.GetContextObject<Hashtable>(LayoutControl.UniqueID); }
	}
}
