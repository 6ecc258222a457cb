/*
 * Typed wrappers for the integer Generation property owned by SequentialAnimationHelper. The style
 * can take a literal value or a MarkupExtension source, and the trigger matches only a literal
 * value.
 */
namespace DevExpress.Xpf.Core.ConditionalFormatting.Native.TypedStyles {
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// This class derives directly from TypedStyleBase and does not override GetTargetType, so the
	/// helper type appears only in the property keys and owner arguments.
	/// </summary>
	public class SequentialAnimationHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(SequentialAnimationHelper), "Generation")]
		public int Generation { get { return GetValue<int>(SequentialAnimationHelper.GenerationProperty, typeof(SequentialAnimationHelper)); } set { SetValue(SequentialAnimationHelper.GenerationProperty, value); } }
		/// <summary>
		/// Source form of Generation: assigning a MarkupExtension goes through SetSource, not
		/// SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(SequentialAnimationHelper), "Generation")]
		public MarkupExtension Generation_Source { get { return GetSource_(SequentialAnimationHelper.GenerationProperty); } set { SetSource(SequentialAnimationHelper.GenerationProperty, value); } }
	}
	public class SequentialAnimationHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(SequentialAnimationHelper), "Generation")]
		public int Generation { get { return GetValue<int>(SequentialAnimationHelper.GenerationProperty, typeof(SequentialAnimationHelper)); } set { SetValue(SequentialAnimationHelper.GenerationProperty, value); } }
	}
}
