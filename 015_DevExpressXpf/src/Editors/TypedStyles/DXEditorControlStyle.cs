/*
 * Typed style and trigger types for EditorControl that add no members of their own.
 * EditorControlStyle overrides only GetTargetType to report EditorControl and inherits its typed
 * properties from ControlStyle. EditorControlTriggerExtension is an empty subclass of
 * ControlTriggerExtension, so its conditions are exactly those that base exposes.
 */
using System;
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
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class EditorControlStyle : ControlStyle{
        /// <summary>
        /// Reporting EditorControl as the target is the only change from ControlStyle. Every
        /// property setter comes from the base.
        /// </summary>
        protected override Type GetTargetType() { return typeof(EditorControl); }
    }
    
    /// <summary>
    /// No members are declared. Trigger conditions come entirely from ControlTriggerExtension.
    /// </summary>
    public class EditorControlTriggerExtension : ControlTriggerExtension {
    }
}
