/*
 * Defines a typed style for DatePickerTextBox with no properties of its own; it inherits the
 * TextBoxStyle members and only overrides GetTargetType to return DatePickerTextBox.
 */
using DevExpress.Xpf.Markup;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.TypedStyles.Native;
using System.ComponentModel.Design.Serialization;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles.Serialization;
using System;

namespace System.Windows.Controls.Primitives.TypedStyles {
	public class DatePickerTextBoxStyle : System.Windows.Controls.TypedStyles.TextBoxStyle {
		protected override System.Type GetTargetType() {
			return typeof(System.Windows.Controls.Primitives.DatePickerTextBox);
		}
	}
}
