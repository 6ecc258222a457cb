/*
 * Typed trigger for TreeListControl that adds conditions on View and BandsLayout to the data
 * control base trigger. Each is stored through GetValue/SetValue under the control's dependency
 * property identifiers.
 */
using System.ComponentModel;
using DevExpress.Data;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListControlTriggerExtension : GridDataControlBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(TreeListControl), "View"), System.ComponentModel.Category("View")]
		public TreeListView View {
			get { return GetValue<TreeListView>(TreeListControl.ViewProperty, typeof(TreeListControl)); }
			set { SetValue(TreeListControl.ViewProperty, value); }
		}
		/// <summary>
		/// EditorBrowsable(Never) and Browsable(false) hide this member from IntelliSense and the
		/// property grid, though as a public property it can still be set from XAML.
		/// </summary>
		[DXTypedStyleDescription(typeof(TreeListControl), "BandsLayout"), System.ComponentModel.EditorBrowsable(EditorBrowsableState.Never), System.ComponentModel.Browsable(false)]
		public TreeListControlBandsLayout BandsLayout {
			get { return GetValue<TreeListControlBandsLayout>(TreeListControl.BandsLayoutProperty, typeof(TreeListControl)); }
			set { SetValue(TreeListControl.BandsLayoutProperty, value); }
		}
	}
}
