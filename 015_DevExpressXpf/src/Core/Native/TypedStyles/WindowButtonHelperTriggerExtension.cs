/*
 * Trigger-side counterpart of WindowButtonHelperStyle. It exposes IsActiveAppearance and
 * IsMouseOver as typed bool conditions and passes each through the TypedTriggerBaseExtension
 * helpers, keyed by the matching WindowButtonHelper dependency property field. There are no
 * _Source variants, so each condition is a fixed boolean.
 */
using System.Linq.Expressions;
using System.Windows;
using System.Windows.Markup;
using System.Runtime.CompilerServices;
using DevExpress.Diagram.Core;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Accordion;
using DevExpress.Xpf.Carousel;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.DocumentViewer;
using DevExpress.Xpf.Ribbon;
using DevExpress.Xpf.RichEdit;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Xpf.Grid;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Map;
using DevExpress.Xpf.NavBar;
using DevExpress.Xpf.PdfViewer;
using DevExpress.Xpf.PivotGrid;
using DevExpress.Xpf.Printing;
using DevExpress.Xpf.PropertyGrid;
using DevExpress.Xpf.ReportDesigner;
using DevExpress.Xpf.CodeView;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.SpellChecker;
using DevExpress.Xpf.Spreadsheet;
using DevExpress.Xpf.TreeMap;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls;
using DevExpress.Xpf.DiagramModel;

namespace DevExpress.Xpf.Core.Native.TypedStyles {
    /// <summary>
    /// Holds exactly two conditions. Both are bools read and written under WindowButtonHelper's
    /// dependency property fields.
    /// </summary>
    public class WindowButtonHelperTriggerExtension : TypedTriggerBaseExtension{
        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsActiveAppearance")]
        public bool IsActiveAppearance {
            // The getter and setter share IsActiveAppearanceProperty. If either were pointed at
            // another field, the condition would read back differently from what was set.
            get { return GetValue<bool>(WindowButtonHelper.IsActiveAppearanceProperty, typeof(WindowButtonHelper)); }
            set { SetValue(WindowButtonHelper.IsActiveAppearanceProperty, value); }
        }

        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsMouseOver")]
        public bool IsMouseOver {
            // The owner type argument matches the one used for IsActiveAppearance, so both
            // conditions resolve against WindowButtonHelper.
            get { return GetValue<bool>(WindowButtonHelper.IsMouseOverProperty, typeof(WindowButtonHelper)); }
            set { SetValue(WindowButtonHelper.IsMouseOverProperty, value); }
        }
    }
}
