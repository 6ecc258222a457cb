using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Typed style for IndicatorColumnHeader; GetTargetType sets the TargetType of the built style.
	/// </summary>
	public class IndicatorColumnHeaderStyle : GridColumnHeaderBaseStyle {
		protected override Type GetTargetType() {
			return typeof(IndicatorColumnHeader);
		}
	}
}
