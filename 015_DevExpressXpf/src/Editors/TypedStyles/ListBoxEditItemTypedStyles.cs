/*
 * Style and trigger pairs for list-box edit items, where each style overrides only GetTargetType.
 * The styles form a chain from ListBoxItemStyle to ListBoxEditItemBaseStyle to
 * ListBoxEditItemStyle to ComboBoxEditItemStyle, each step retargeting to a more derived item
 * type. The triggers mirror that chain. ListBoxRadioButton instead sits on the radio button style,
 * and no trigger adds members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class ListBoxEditItemBaseStyle : ListBoxItemStyle {
		protected override Type GetTargetType() {
			return typeof(ListBoxEditItemBase);
		}
	}
	public class ListBoxEditItemBaseTriggerExtension : ListBoxItemTriggerExtension {
	}
	public class ListBoxRadioButtonStyle : RadioButtonStyle {
		protected override Type GetTargetType() {
			return typeof(ListBoxRadioButton);
		}
	}
	public class ListBoxRadioButtonTriggerExtension : RadioButtonTriggerExtension {
	}
	public class ListBoxEditItemStyle : ListBoxEditItemBaseStyle {
		protected override Type GetTargetType() {
			return typeof(ListBoxEditItem);
		}
	}
	public class ListBoxEditItemTriggerExtension : ListBoxEditItemBaseTriggerExtension {
	}
	public class ComboBoxEditItemStyle : ListBoxEditItemStyle {
		protected override Type GetTargetType() {
			return typeof(ComboBoxEditItem);
		}
	}
	public class ComboBoxEditItemTriggerExtension : ListBoxEditItemTriggerExtension {
	}
}
