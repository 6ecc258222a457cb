/*
 * Provides typed styling for PopupBrushEditBase in two classes: a style built on the popup-edit
 * style, and a trigger extension built on the popup-edit trigger extension. Both wrap
 * PopupBrushEditBase dependency properties through the inherited GetValue and SetValue. The style
 * also pairs each property with a _Source variant, which takes a MarkupExtension for the same
 * dependency property.
 */
using System.Windows.Media;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Editors.TypedStyles;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Editors.Settings;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class PopupBrushEditBaseStyle : PopupBaseEditStyle {

        /// <summary>
        /// Returns PopupBrushEditBase, the owner type that every dependency property in this style
        /// is declared on.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(PopupBrushEditBase);
        }

        [DXTypedStyleDescription(typeof(PopupBrushEditBase), "AllowEditBrushType")]
        public bool AllowEditBrushType {
            get { return GetValue<bool>(PopupBrushEditBase.AllowEditBrushTypeProperty, typeof(PopupBrushEditBase)); }
            set { SetValue(PopupBrushEditBase.AllowEditBrushTypeProperty, value); }
        }

        /// <summary>
        /// This uses the same AllowEditBrushTypeProperty as the property above but goes through
        /// GetSource_ and SetSource, so a markup extension can supply the value instead of a
        /// literal bool.
        /// </summary>
        [DXTypedStyleDescription(typeof(PopupBrushEditBase), "AllowEditBrushType")]
        public MarkupExtension AllowEditBrushType_Source {
            get { return GetSource_(PopupBrushEditBase.AllowEditBrushTypeProperty); }
            set { SetSource(PopupBrushEditBase.AllowEditBrushTypeProperty, value); }
        }

        [DXTypedStyleDescription(typeof(PopupBrushEditBase), "ChipBorderBrush")]
        public SolidColorBrush ChipBorderBrush {
            get { return GetValue<SolidColorBrush>(PopupBrushEditBase.ChipBorderBrushProperty, typeof(PopupBrushEditBase)); }
            set { SetValue(PopupBrushEditBase.ChipBorderBrushProperty, value); }
        }

        [DXTypedStyleDescription(typeof(PopupBrushEditBase), "ChipBorderBrush")]
        public MarkupExtension ChipBorderBrush_Source {
            get { return GetSource_(PopupBrushEditBase.ChipBorderBrushProperty); }
            set { SetSource(PopupBrushEditBase.ChipBorderBrushProperty, value); }
        }
    }

	public class PopupBrushEditBaseTriggerExtension : PopupBaseEditTriggerExtension {
		[DXTypedStyleDescription(typeof(PopupBrushEditBase), "AllowEditBrushType")]
		public bool AllowEditBrushType { get { return GetValue<bool>(PopupBrushEditBase.AllowEditBrushTypeProperty, typeof(PopupBrushEditBase)); } set { SetValue(PopupBrushEditBase.AllowEditBrushTypeProperty, value); } }
		[DXTypedStyleDescription(typeof(PopupBrushEditBase), "ChipBorderBrush")]
		public SolidColorBrush ChipBorderBrush { get { return GetValue<SolidColorBrush>(PopupBrushEditBase.ChipBorderBrushProperty, typeof(PopupBrushEditBase)); } set { SetValue(PopupBrushEditBase.ChipBorderBrushProperty, value); } }
		/// <summary>
		/// BrushType appears only in the trigger extension; the style above has neither BrushType
		/// nor a matching _Source pair.
		/// </summary>
		[DXTypedStyleDescription(typeof(PopupBrushEditBase), "BrushType")]
		public BrushType BrushType { get { return GetValue<BrushType>(PopupBrushEditBase.BrushTypeProperty, typeof(PopupBrushEditBase)); } set { SetValue(PopupBrushEditBase.BrushTypeProperty, value); } }
	}
}
