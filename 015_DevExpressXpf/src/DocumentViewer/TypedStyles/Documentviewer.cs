/*
 * Pairs of typed styles and trigger extensions for the DocumentViewer bar items. Each Style class
 * derives from the matching Bars style and overrides only GetTargetType to report the
 * DocumentViewer type. Each TriggerExtension derives from the matching Bars trigger extension and
 * adds nothing. The Search classes follow the Bars chain of item, link and link control for both
 * button items and sub items, so a SearchBarButtonItemLinkControl is styled through the members of
 * BarButtonItemLinkControlStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Threading;
using System.Windows.Markup;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Grid.LookUp;
using DevExpress.XtraReports.Native;
using DevExpress.Xpf.DocumentViewer.TypedStyles;
namespace DevExpress.Xpf.DocumentViewer.TypedStyles {
	/// <summary>
	/// General DocumentViewer button item. It shares the BarButtonItemStyle base with
	/// SearchBarButtonItemStyle and differs only in the type it reports.
	/// </summary>
	public class DocumentViewerBarButtonItemStyle : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerBarButtonItem); }
	}
	public class DocumentViewerBarButtonItemTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemTriggerExtension {
	}
	/// <summary>
	/// Sub-item variant built on BarSubItemStyle.
	/// </summary>
	public class DocumentViewerBarSubItemStyle : DevExpress.Xpf.Bars.TypedStyles.BarSubItemStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.DocumentViewerBarSubItem); }
	}
	public class DocumentViewerBarSubItemTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSubItemTriggerExtension {
	}
	public class SearchBarButtonItemStyle : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarButtonItem); }
	}
	public class SearchBarButtonItemTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemTriggerExtension {
	}
	/// <summary>
	/// Style for SearchBarButtonItemLink, the link level of the search button chain.
	/// </summary>
	public class SearchBarButtonItemLinkStyle : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemLinkStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarButtonItemLink); }
	}
	public class SearchBarButtonItemLinkTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemLinkTriggerExtension {
	}
	/// <summary>
	/// Link control level. Its base is BarButtonItemLinkControlStyle rather than the item or link
	/// style.
	/// </summary>
	public class SearchBarButtonItemLinkControlStyle : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemLinkControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarButtonItemLinkControl); }
	}
	public class SearchBarButtonItemLinkControlTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarButtonItemLinkControlTriggerExtension {
	}
	public class SearchBarSubItemStyle : DevExpress.Xpf.Bars.TypedStyles.BarSubItemStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarSubItem); }
	}
	public class SearchBarSubItemTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSubItemTriggerExtension {
	}
	public class SearchBarSubItemLinkStyle : DevExpress.Xpf.Bars.TypedStyles.BarSubItemLinkStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarSubItemLink); }
	}
	public class SearchBarSubItemLinkTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSubItemLinkTriggerExtension {
	}
	/// <summary>
	/// SearchBarSubItemLinkControl mirrors the button chain on the sub-item side.
	/// </summary>
	public class SearchBarSubItemLinkControlStyle : DevExpress.Xpf.Bars.TypedStyles.BarSubItemLinkControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.DocumentViewer.SearchBarSubItemLinkControl); }
	}
	/// <summary>
	/// Final trigger extension; like the others, it only inherits.
	/// </summary>
	public class SearchBarSubItemLinkControlTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSubItemLinkControlTriggerExtension {
	}
}
