/*
 * Wrappers for FormatPreviewContainer, which extends the manager container base with a Format
 * property typed as Freezable.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Deriving from ManagerContainerBaseStyle keeps that base's members available, and
	/// GetTargetType narrows the target to FormatPreviewContainer.
	/// </summary>
	public class FormatPreviewContainerStyle : ManagerContainerBaseStyle {
		protected override System.Type GetTargetType() { return typeof(FormatPreviewContainer); }
		/// <summary>
		/// Format accepts any System.Windows.Freezable; Format_Source below is its MarkupExtension
		/// form on the same key.
		/// </summary>
		[DXTypedStyleDescription(typeof(FormatPreviewContainer), "Format")]
		public System.Windows.Freezable Format { get { return GetValue<System.Windows.Freezable>(FormatPreviewContainer.FormatProperty, typeof(FormatPreviewContainer)); } set { SetValue(FormatPreviewContainer.FormatProperty, value); } }
		[DXTypedStyleDescription(typeof(FormatPreviewContainer), "Format")]
		public MarkupExtension Format_Source { get { return GetSource_(FormatPreviewContainer.FormatProperty); } set { SetSource(FormatPreviewContainer.FormatProperty, value); } }
	}
	/// <summary>
	/// Trigger form of Format, with a literal value only.
	/// </summary>
	public class FormatPreviewContainerTriggerExtension : ManagerContainerBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(FormatPreviewContainer), "Format")]
		public System.Windows.Freezable Format { get { return GetValue<System.Windows.Freezable>(FormatPreviewContainer.FormatProperty, typeof(FormatPreviewContainer)); } set { SetValue(FormatPreviewContainer.FormatProperty, value); } }
	}
}
