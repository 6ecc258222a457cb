/*
 * Declares a trigger extension for DataGridDetailsPresenter with an empty body, so it exposes only
 * the members inherited from ContentPresenterTriggerExtension.
 */
using DevExpress.Xpf.Markup;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class DataGridDetailsPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ContentPresenterTriggerExtension {
	}
}
