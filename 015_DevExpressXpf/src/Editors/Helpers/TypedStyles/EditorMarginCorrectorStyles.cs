/*
 * Exposes the attached Corrector property of EditorMarginCorrector as typed members: a style class
 * that can set either a literal value or a markup-extension source, and a trigger class that takes
 * only a value.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Helpers.TypedStyles{
	public class EditorMarginCorrectorStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(EditorMarginCorrector), "Corrector")]
		public EditorMarginCorrector Corrector { get { return GetValue<EditorMarginCorrector>(EditorMarginCorrector.CorrectorProperty, typeof(EditorMarginCorrector)); } set { SetValue(EditorMarginCorrector.CorrectorProperty, value); } }
		/// <summary>
		/// Writes through SetSource rather than SetValue, so an extension such as a binding can
		/// supply the corrector for the same CorrectorProperty that the member above sets directly.
		/// </summary>
		[DXTypedStyleDescription(typeof(EditorMarginCorrector), "Corrector")]
		public MarkupExtension Corrector_Source { get { return GetSource_(EditorMarginCorrector.CorrectorProperty); } set { SetSource(EditorMarginCorrector.CorrectorProperty, value); } }
	}
	public class EditorMarginCorrectorTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(EditorMarginCorrector), "Corrector")]
		public EditorMarginCorrector Corrector { get { return GetValue<EditorMarginCorrector>(EditorMarginCorrector.CorrectorProperty, typeof(EditorMarginCorrector)); } set { SetValue(EditorMarginCorrector.CorrectorProperty, value); } }
	}
}
