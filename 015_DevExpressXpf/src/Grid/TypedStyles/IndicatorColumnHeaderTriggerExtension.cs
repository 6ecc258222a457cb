namespace DevExpress.Xpf.Grid.TypedStyles {
	/// <summary>
	/// Inherits every trigger property from the base column header extension.
	/// </summary>
	public class IndicatorColumnHeaderTriggerExtension : GridColumnHeaderBaseTriggerExtension {
	}
}
