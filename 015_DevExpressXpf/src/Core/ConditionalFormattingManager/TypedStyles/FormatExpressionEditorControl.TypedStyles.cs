/*
 * Typed wrappers for FormatExpressionEditorControl, which has two properties: the expression
 * string and the current column's IDataColumnInfo. The style accepts each one as a literal or as a
 * MarkupExtension source. The trigger extension matches only literal values. Every getter passes
 * typeof(FormatExpressionEditorControl) as the owner.
 */
namespace DevExpress.Xpf.Core.ConditionalFormattingManager.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Markup;
	using DevExpress.Data;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Inherits the ContentControl style members and adds the two editor properties below.
	/// </summary>
	public class FormatExpressionEditorControlStyle : ContentControlStyle {
		protected override System.Type GetTargetType() { return typeof(FormatExpressionEditorControl); }
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "BindableExpression")]
		public string BindableExpression { get { return GetValue<string>(FormatExpressionEditorControl.BindableExpressionProperty, typeof(FormatExpressionEditorControl)); } set { SetValue(FormatExpressionEditorControl.BindableExpressionProperty, value); } }
		/// <summary>
		/// This source form lets a markup extension supply the expression string. It is stored with
		/// SetSource rather than SetValue, on the same key as BindableExpression.
		/// </summary>
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "BindableExpression")]
		public System.Windows.Markup.MarkupExtension BindableExpression_Source { get { return GetSource_(FormatExpressionEditorControl.BindableExpressionProperty); } set { SetSource(FormatExpressionEditorControl.BindableExpressionProperty, value); } }
		/// <summary>
		/// Typed as the IDataColumnInfo interface, so any implementation can be assigned; the
		/// wrapper itself does no checking.
		/// </summary>
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "CurrentColumnInfo")]
		public DevExpress.Data.IDataColumnInfo CurrentColumnInfo { get { return GetValue<DevExpress.Data.IDataColumnInfo>(FormatExpressionEditorControl.CurrentColumnInfoProperty, typeof(FormatExpressionEditorControl)); } set { SetValue(FormatExpressionEditorControl.CurrentColumnInfoProperty, value); } }
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "CurrentColumnInfo")]
		public System.Windows.Markup.MarkupExtension CurrentColumnInfo_Source { get { return GetSource_(FormatExpressionEditorControl.CurrentColumnInfoProperty); } set { SetSource(FormatExpressionEditorControl.CurrentColumnInfoProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart with the same two properties, literal values only.
	/// </summary>
	public class FormatExpressionEditorControlTriggerExtension : ContentControlTriggerExtension {
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "BindableExpression")]
		public string BindableExpression { get { return GetValue<string>(FormatExpressionEditorControl.BindableExpressionProperty, typeof(FormatExpressionEditorControl)); } set { SetValue(FormatExpressionEditorControl.BindableExpressionProperty, value); } }
		[DXTypedStyleDescription(typeof(FormatExpressionEditorControl), "CurrentColumnInfo")]
		public DevExpress.Data.IDataColumnInfo CurrentColumnInfo { get { return GetValue<DevExpress.Data.IDataColumnInfo>(FormatExpressionEditorControl.CurrentColumnInfoProperty, typeof(FormatExpressionEditorControl)); } set { SetValue(FormatExpressionEditorControl.CurrentColumnInfoProperty, value); } }
	}
}
