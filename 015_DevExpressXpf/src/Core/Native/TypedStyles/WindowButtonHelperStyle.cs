/*
 * Typed style wrapper for the two WindowButtonHelper properties, IsActiveAppearance and
 * IsMouseOver. Each property appears twice. One member is a bool stored with SetValue and read
 * with GetValue. The other is a _Source MarkupExtension stored with SetSource and read with
 * GetSource_. Both are keyed by the same WindowButtonHelper dependency property field. All storage
 * and lookup are done by helpers inherited from TypedStyleBase.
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
    /// Like ThemedWindowsHelperStyle, this has no GetTargetType override. The link to
    /// WindowButtonHelper is made only through the property fields and the owner type passed to
    /// GetValue.
    /// </summary>
    public class WindowButtonHelperStyle : TypedStyleBase{
        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsActiveAppearance")]
        public bool IsActiveAppearance {
            // The getter passes WindowButtonHelper as the owner type. The setter passes only the
            // dependency property, which already identifies the owner.
            get { return GetValue<bool>(WindowButtonHelper.IsActiveAppearanceProperty, typeof(WindowButtonHelper)); }
            set { SetValue(WindowButtonHelper.IsActiveAppearanceProperty, value); }
        }

        /// <summary>
        /// The _Source form lets the flag come from a MarkupExtension, for example a Binding,
        /// instead of a fixed true or false.
        /// </summary>
        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsActiveAppearance")]
        public MarkupExtension IsActiveAppearance_Source {
            get { return GetSource_(WindowButtonHelper.IsActiveAppearanceProperty); }
            set { SetSource(WindowButtonHelper.IsActiveAppearanceProperty, value); }
        }

        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsMouseOver")]
        public bool IsMouseOver {
            // IsMouseOver is stored like any other bool here. This wrapper does not read the
            // pointer position itself.
            get { return GetValue<bool>(WindowButtonHelper.IsMouseOverProperty, typeof(WindowButtonHelper)); }
            set { SetValue(WindowButtonHelper.IsMouseOverProperty, value); }
        }

        [DXTypedStyleDescription(typeof(WindowButtonHelper), "IsMouseOver")]
        public MarkupExtension IsMouseOver_Source {
            // Returns the stored extension for IsMouseOverProperty, not the bool it would yield.
            get { return GetSource_(WindowButtonHelper.IsMouseOverProperty); }
            set { SetSource(WindowButtonHelper.IsMouseOverProperty, value); }
        }
    }
}
