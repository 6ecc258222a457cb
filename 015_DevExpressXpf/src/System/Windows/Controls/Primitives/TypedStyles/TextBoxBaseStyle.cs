/*
 * Typed style for WPF's TextBoxBase that exposes its editing, scrolling, selection and undo
 * dependency properties and its two routed events as strongly typed members. Each property reads
 * through GetValue with its key and TextBoxBase as owner type, and writes through SetValue. A
 * _Source twin stores a MarkupExtension for the same key through GetSource_ and SetSource. The
 * events hold no delegate of their own; add and remove pass the handler and the routed event to
 * AddHandler and RemoveHandler. Inside this System namespace, the name Windows in the using
 * directives resolves to System.Windows, and the global:: prefix makes the LocalProperties alias
 * resolve from the root namespace.
 */
namespace System.Windows.Controls.Primitives.TypedStyles {
	using System;
	using Windows;
	using Windows.Controls;
	using Windows.Controls.TypedStyles;
	using Windows.Markup;
	using Description = System.ComponentModel.DescriptionAttribute;
	using LocalProperties = global::DevExpress.Xpf.TypedStyles.LocalProperties;

	#region Style
	/// <summary>
	/// Defines the appearance and behavior for the <see cref="TextBoxBase"/> type.
	/// </summary>
	public class TextBoxBaseStyle : ControlStyle {
		/// <summary>
		/// Gets the type that the current typed style is applied for.
		/// </summary>
		/// <returns>The type that the current typed style is applied for.</returns>
		protected override Type GetTargetType() { return typeof(TextBoxBase); }

		/// <summary>
		/// Description is System.ComponentModel.DescriptionAttribute through the alias above, and
		/// its text is what property grids show for the member.
		/// </summary>
		[Description("Gets or sets a value that indicates how the text editing control responds when the user presses the ENTER key.")]
		public bool AcceptsReturn { get { return GetValue<bool>(TextBoxBase.AcceptsReturnProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.AcceptsReturnProperty, value); } }

		/// <summary>
		/// Repeats the Description so both forms of AcceptsReturn show the same text.
		/// </summary>
		[Description("Gets or sets a value that indicates how the text editing control responds when the user presses the ENTER key.")]
		public MarkupExtension AcceptsReturn_Source { get { return GetSource_(TextBoxBase.AcceptsReturnProperty); } set { SetSource(TextBoxBase.AcceptsReturnProperty, value); } }

		/// <summary>
		/// AcceptsTab follows the same value and _Source pairing on TextBoxBase.AcceptsTabProperty.
		/// </summary>
		[Description("Gets or sets a value that indicates how the text editing control responds when the user presses the TAB key.  ")]
		public bool AcceptsTab { get { return GetValue<bool>(TextBoxBase.AcceptsTabProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.AcceptsTabProperty, value); } }

		[Description("Gets or sets a value that indicates how the text editing control responds when the user presses the TAB key.  ")]
		public MarkupExtension AcceptsTab_Source { get { return GetSource_(TextBoxBase.AcceptsTabProperty); } set { SetSource(TextBoxBase.AcceptsTabProperty, value); } }

		/// <summary>
		/// The bool is forwarded to SetValue as given, with no transformation.
		/// </summary>
		[Description("Gets or sets a value that determines whether when a user selects part of a word by dragging across it with the mouse, the rest of the word is selected.")]
		public bool AutoWordSelection { get { return GetValue<bool>(TextBoxBase.AutoWordSelectionProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.AutoWordSelectionProperty, value); } }

		[Description("Gets or sets a value that determines whether when a user selects part of a word by dragging across it with the mouse, the rest of the word is selected.")]
		public MarkupExtension AutoWordSelection_Source { get { return GetSource_(TextBoxBase.AutoWordSelectionProperty); } set { SetSource(TextBoxBase.AutoWordSelectionProperty, value); } }

		/// <summary>
		/// CaretBrush is a reference type, and nothing here checks for null or substitutes a
		/// default before SetValue.
		/// </summary>
		[Description("Gets or sets the brush that is used to paint the caret of the text box.")]
		public System.Windows.Media.Brush CaretBrush { get { return GetValue<System.Windows.Media.Brush>(TextBoxBase.CaretBrushProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.CaretBrushProperty, value); } }

		[Description("Gets or sets the brush that is used to paint the caret of the text box.")]
		public MarkupExtension CaretBrush_Source { get { return GetSource_(TextBoxBase.CaretBrushProperty); } set { SetSource(TextBoxBase.CaretBrushProperty, value); } }

		/// <summary>
		/// Typed as the WPF ScrollBarVisibility enum, so XAML text such as Auto converts for the
		/// plain member, while bindings belong in HorizontalScrollBarVisibility_Source.
		/// </summary>
		[Description("Gets or sets a value that indicates whether a horizontal scroll bar is shown. ")]
		public ScrollBarVisibility HorizontalScrollBarVisibility { get { return GetValue<ScrollBarVisibility>(TextBoxBase.HorizontalScrollBarVisibilityProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.HorizontalScrollBarVisibilityProperty, value); } }

		[Description("Gets or sets a value that indicates whether a horizontal scroll bar is shown. ")]
		public MarkupExtension HorizontalScrollBarVisibility_Source { get { return GetSource_(TextBoxBase.HorizontalScrollBarVisibilityProperty); } set { SetSource(TextBoxBase.HorizontalScrollBarVisibilityProperty, value); } }

		/// <summary>
		/// Unlike the other properties, the key here is
		/// LocalProperties.TextBoxBase_IsInactiveSelectionHighlightEnabled.Value rather than a
		/// static field on TextBoxBase, and neither member carries a Description.
		/// </summary>
		public bool IsInactiveSelectionHighlightEnabled { get { return GetValue<bool>(LocalProperties.TextBoxBase_IsInactiveSelectionHighlightEnabled.Value, typeof(TextBoxBase)); } set { SetValue(LocalProperties.TextBoxBase_IsInactiveSelectionHighlightEnabled.Value, value); } }

		/// <summary>
		/// Uses the same Value key as the typed member, so both address one setting.
		/// </summary>
		public MarkupExtension IsInactiveSelectionHighlightEnabled_Source { get { return GetSource_(LocalProperties.TextBoxBase_IsInactiveSelectionHighlightEnabled.Value); } set { SetSource(LocalProperties.TextBoxBase_IsInactiveSelectionHighlightEnabled.Value, value); } }

		/// <summary>
		/// IsReadOnly is stored under its own key, independently of IsReadOnlyCaretVisible below.
		/// </summary>
		[Description("Gets or sets a value that indicates whether the text editing control is read-only to a user interacting with the control. ")]
		public bool IsReadOnly { get { return GetValue<bool>(TextBoxBase.IsReadOnlyProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.IsReadOnlyProperty, value); } }

		[Description("Gets or sets a value that indicates whether the text editing control is read-only to a user interacting with the control. ")]
		public MarkupExtension IsReadOnly_Source { get { return GetSource_(TextBoxBase.IsReadOnlyProperty); } set { SetSource(TextBoxBase.IsReadOnlyProperty, value); } }

		/// <summary>
		/// Separate key from IsReadOnly; setting only this one leaves IsReadOnly untouched.
		/// </summary>
		[Description("Gets or sets a value that indicates whether a read-only text box displays a caret.")]
		public bool IsReadOnlyCaretVisible { get { return GetValue<bool>(TextBoxBase.IsReadOnlyCaretVisibleProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.IsReadOnlyCaretVisibleProperty, value); } }

		[Description("Gets or sets a value that indicates whether a read-only text box displays a caret.")]
		public MarkupExtension IsReadOnlyCaretVisible_Source { get { return GetSource_(TextBoxBase.IsReadOnlyCaretVisibleProperty); } set { SetSource(TextBoxBase.IsReadOnlyCaretVisibleProperty, value); } }

		/// <summary>
		/// IsUndoEnabled and UndoLimit are separate keys, each set independently through this
		/// style.
		/// </summary>
		[Description("Gets or sets a value that indicates whether undo support is enabled for the text-editing control.  ")]
		public bool IsUndoEnabled { get { return GetValue<bool>(TextBoxBase.IsUndoEnabledProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.IsUndoEnabledProperty, value); } }

		[Description("Gets or sets a value that indicates whether undo support is enabled for the text-editing control.  ")]
		public MarkupExtension IsUndoEnabled_Source { get { return GetSource_(TextBoxBase.IsUndoEnabledProperty); } set { SetSource(TextBoxBase.IsUndoEnabledProperty, value); } }

		/// <summary>
		/// Like CaretBrush, the Brush is passed through without a null check.
		/// </summary>
		[Description("Gets or sets the brush that highlights selected text.")]
		public System.Windows.Media.Brush SelectionBrush { get { return GetValue<System.Windows.Media.Brush>(TextBoxBase.SelectionBrushProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.SelectionBrushProperty, value); } }

		[Description("Gets or sets the brush that highlights selected text.")]
		public MarkupExtension SelectionBrush_Source { get { return GetSource_(TextBoxBase.SelectionBrushProperty); } set { SetSource(TextBoxBase.SelectionBrushProperty, value); } }

		/// <summary>
		/// Typed as double and forwarded to SetValue unchanged, with no clamping here.
		/// </summary>
		[Description("Gets or sets the opacity of the \"System.Windows.Controls.Primitives.TextBoxBase.SelectionBrush\" .")]
		public double SelectionOpacity { get { return GetValue<double>(TextBoxBase.SelectionOpacityProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.SelectionOpacityProperty, value); } }

		[Description("Gets or sets the opacity of the \"System.Windows.Controls.Primitives.TextBoxBase.SelectionBrush\" .")]
		public MarkupExtension SelectionOpacity_Source { get { return GetSource_(TextBoxBase.SelectionOpacityProperty); } set { SetSource(TextBoxBase.SelectionOpacityProperty, value); } }

		/// <summary>
		/// Typed as int and forwarded unchanged; no range check is done in this accessor.
		/// </summary>
		[Description("Gets or sets the number of actions stored in the undo queue.")]
		public int UndoLimit { get { return GetValue<int>(TextBoxBase.UndoLimitProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.UndoLimitProperty, value); } }

		[Description("Gets or sets the number of actions stored in the undo queue.")]
		public MarkupExtension UndoLimit_Source { get { return GetSource_(TextBoxBase.UndoLimitProperty); } set { SetSource(TextBoxBase.UndoLimitProperty, value); } }

		/// <summary>
		/// Same enum typing and _Source split as HorizontalScrollBarVisibility.
		/// </summary>
		[Description("Gets or sets a value that indicates whether a vertical scroll bar is shown. ")]
		public ScrollBarVisibility VerticalScrollBarVisibility { get { return GetValue<ScrollBarVisibility>(TextBoxBase.VerticalScrollBarVisibilityProperty, typeof(TextBoxBase)); } set { SetValue(TextBoxBase.VerticalScrollBarVisibilityProperty, value); } }

		[Description("Gets or sets a value that indicates whether a vertical scroll bar is shown. ")]
		public MarkupExtension VerticalScrollBarVisibility_Source { get { return GetSource_(TextBoxBase.VerticalScrollBarVisibilityProperty); } set { SetSource(TextBoxBase.VerticalScrollBarVisibilityProperty, value); } }

		/// <summary>
		/// Routed-event wrapper: add registers the handler against
		/// TextBoxBase.SelectionChangedEvent through AddHandler, and remove undoes it through
		/// RemoveHandler, so the style keeps no delegate field.
		/// </summary>
		[Description("Occurs when the text selection has changed.")]
		public event System.Windows.RoutedEventHandler SelectionChanged { add { AddHandler(TextBoxBase.SelectionChangedEvent, value); } remove { RemoveHandler(TextBoxBase.SelectionChangedEvent, value); } }

		/// <summary>
		/// Same forwarding for TextChangedEvent, typed with TextChangedEventHandler rather than
		/// RoutedEventHandler, so handlers receive TextChangedEventArgs.
		/// </summary>
		[Description("Occurs when content changes in the text element.")]
		public event System.Windows.Controls.TextChangedEventHandler TextChanged { add { AddHandler(TextBoxBase.TextChangedEvent, value); } remove { RemoveHandler(TextBoxBase.TextChangedEvent, value); } }


	}
	#endregion
}
