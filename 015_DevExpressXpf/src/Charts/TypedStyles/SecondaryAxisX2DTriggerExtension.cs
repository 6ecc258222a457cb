/*
 * Inherits all AxisX2DTriggerExtension properties unchanged, declaring no members of its own.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows;
	using System.Windows.Controls;
	using DevExpress.Xpf.Charts;
	using DevExpress.Xpf.TypedStyles;

	public class SecondaryAxisX2DTriggerExtension : AxisX2DTriggerExtension
	{
	}
}
