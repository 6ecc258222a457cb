/*
 * Empty subclass of Chart3DSourceBaseTriggerExtension that adds no members, so all behaviour is
 * inherited.
 */
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Utils;
using DevExpress.Xpf.Charts;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SeriesPoint3DSourceBaseTriggerExtension : Chart3DSourceBaseTriggerExtension {
	}
}
