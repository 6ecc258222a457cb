/*
 * Pairs GlyphTextBlock with a typed style whose only override reports that type as its target, and
 * with a trigger extension that adds no members.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls;
using System.Windows.TypedStyles;

namespace DevExpress.XtraRichEdit.Drawing.TypedStyles {
    public class GlyphTextBlockStyle : UIElementStyle {
        protected override Type GetTargetType() {
            return typeof(GlyphTextBlock);
        }
    }
    public class GlyphTextBlockTriggerExtension : UIElementTriggerExtension {
    }
}
