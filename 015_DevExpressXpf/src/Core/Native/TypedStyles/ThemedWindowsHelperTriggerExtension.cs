/*
 * Lets a XAML trigger state ThemedWindowsHelper property conditions with typed values. Each
 * property hands its value to the TypedTriggerBaseExtension base through SetValue and reads it
 * back through GetValue. Both calls are keyed by the same dependency property fields that
 * ThemedWindowsHelperStyle uses. Unlike that style class, this one has no _Source members, so
 * every condition here is a literal typed value and never a MarkupExtension.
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
    /// Derives from TypedTriggerBaseExtension instead of TypedStyleBase, but it stores and reads
    /// values through helpers with the same names, GetValue and SetValue.
    /// </summary>
    public class ThemedWindowsHelperTriggerExtension : TypedTriggerBaseExtension{
        /// <summary>
        /// The attribute names the same owner type and property name as the accessors below. The
        /// two must stay in step when a property is renamed.
        /// </summary>
        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "IsRibbonControlAsContent")]
        public bool IsRibbonControlAsContent {
            get { return GetValue<bool>(ThemedWindowsHelper.IsRibbonControlAsContentProperty, typeof(ThemedWindowsHelper)); }
            // The condition is a plain bool, for example true to match only when
            // IsRibbonControlAsContent is set.
            set { SetValue(ThemedWindowsHelper.IsRibbonControlAsContentProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonControlVisibility")]
        public Visibility RibbonControlVisibility {
            get { return GetValue<Visibility>(ThemedWindowsHelper.RibbonControlVisibilityProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.RibbonControlVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "RibbonHeaderVisibility")]
        public RibbonHeaderVisibility RibbonHeaderVisibility {
            // The condition is a single RibbonHeaderVisibility value. This class offers no way to
            // express a set of acceptable values.
            get { return GetValue<RibbonHeaderVisibility>(ThemedWindowsHelper.RibbonHeaderVisibilityProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.RibbonHeaderVisibilityProperty, value); }
        }

        [DXTypedStyleDescription(typeof(ThemedWindowsHelper), "Window")]
        public Window Window {
            // This is the one reference-typed condition in the class. The others are bool,
            // Visibility and RibbonHeaderVisibility.
            get { return GetValue<Window>(ThemedWindowsHelper.WindowProperty, typeof(ThemedWindowsHelper)); }
            set { SetValue(ThemedWindowsHelper.WindowProperty, value); }
        }
    }
}
