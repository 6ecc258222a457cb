/*
 * Shows "(All)" as a combo box editor's text when its edit value is a list as long as the editor's
 * items source. The behavior installs the provider once it is attached. The provider holds the
 * editor weakly and otherwise passes the original text through.
 */
using DevExpress.Mvvm.Native;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Helpers;

namespace DevExpress.DashboardWpf.Internal {
	public class ComboBoxDisplayTextProviderBehavior : Behavior<ComboBoxEdit> {
		protected override void OnAttached() {
			base.OnAttached();
			BaseEditHelper.SetTotalDisplayTextProvider(AssociatedObject, new DashboardDisplayTextProvider(AssociatedObject));
		}
	}

	public class DashboardDisplayTextProvider : IDisplayTextProvider {
		/// <summary>
		/// A weak reference, so the provider does not keep a discarded editor alive.
		/// </summary>
		System.WeakReference weakComboBox;
		ComboBoxEdit Edit { get { return weakComboBox.Target as ComboBoxEdit; } }

		public DashboardDisplayTextProvider(ComboBoxEdit edit) {
			weakComboBox = new System.WeakReference(edit);
		}

		public bool? GetDisplayText(string originalDisplayText, object value, out string displayText) {
			if(Edit != null) {
				var allItemsCount = (Edit.ItemsSource as System.Collections.IList).Return(x => (int?)x.Count, () => null);
				var currentItemsCount = (value  as System.Collections.IList).Return(x => (int?)x.Count, () => null);
				// Lifted int? comparisons are false when either count is null, so non-list sources
				// or values fall through. For example, 5 items with a 5-element value gives
				// "(All)", and an empty source never does.
				if(0 < allItemsCount && allItemsCount == currentItemsCount) {
					displayText = "(All)";
					return true;
				}
			}
			displayText = originalDisplayText;
			return null;
		}
	}
}
