/*
 * Maps CalendarCellButton onto a button style base through GetTargetType and pairs it with an
 * empty button trigger extension.
 */
namespace DevExpress.Xpf.Editors.Popups.Calendar.TypedStyles {
	public class CalendarCellButtonStyle : System.Windows.Controls.TypedStyles.ButtonStyle {
		protected override System.Type GetTargetType() {
			return typeof(DevExpress.Xpf.Editors.Popups.Calendar.CalendarCellButton);
		}
	}
	public class CalendarCellButtonTriggerExtension : System.Windows.Controls.TypedStyles.ButtonTriggerExtension {
	}
}
