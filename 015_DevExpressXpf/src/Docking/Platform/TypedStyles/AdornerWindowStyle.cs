/*
 * Styles AdornerWindow instances, inheriting the WindowStyle members and returning AdornerWindow
 * from GetTargetType.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AdornerWindowStyle : System.Windows.TypedStyles.WindowStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.Platform.AdornerWindow); }
	}
}
