/*
 * Typed style and trigger for ReportDesignerPropertyGrid, adding ShowExpressions,
 * ShowFavoriteProperties and TopPanelTemplate to the property grid control's style and trigger.
 * The style offers each of the three in two forms. The value form reads and writes the grid's
 * dependency property through GetValue and SetValue. The *_Source form stores a MarkupExtension
 * through GetSource_ and SetSource. The trigger extension offers the values only.
 */
using System.Windows;
using DevExpress.Xpf.Reports.UserDesigner.Native;
using System.Windows.Controls;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Printing;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.Utils.Themes;
using DevExpress.XtraReports.Expressions;
using DevExpress.Xpf.Reports.UserDesigner.Editors;
using DevExpress.XtraPrinting;
using DevExpress.Utils;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native;

namespace DevExpress.Xpf.Reports.UserDesigner.PropertyGrid.TypedStyles {
	using System;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.PropertyGrid.TypedStyles;

	/// <summary>
	/// Inherits the PropertyGridControlStyle setters and retargets them at
	/// ReportDesignerPropertyGrid through GetTargetType.
	/// </summary>
	public class ReportDesignerPropertyGridStyle : DevExpress.Xpf.PropertyGrid.TypedStyles.PropertyGridControlStyle {
		protected override Type GetTargetType() {
			return typeof(ReportDesignerPropertyGrid);
		}
		/// <summary>
		/// ShowExpressions and ShowFavoriteProperties are bool flags, and both are read through
		/// GetValue&lt;bool&gt; with ReportDesignerPropertyGrid as the owner type.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowExpressions")]
		public bool ShowExpressions {
			get { return GetValue<bool>(ReportDesignerPropertyGrid.ShowExpressionsProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.ShowExpressionsProperty,value); }
		}
		/// <summary>
		/// Both members of each pair address the same dependency property, so the value form and
		/// the _Source form are two ways of giving one setting.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowExpressions")]
		public MarkupExtension ShowExpressions_Source {
			get { return GetSource_(ReportDesignerPropertyGrid.ShowExpressionsProperty); }
			set { SetSource(ReportDesignerPropertyGrid.ShowExpressionsProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowFavoriteProperties")]
		public bool ShowFavoriteProperties {
			get { return GetValue<bool>(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowFavoriteProperties")]
		public MarkupExtension ShowFavoriteProperties_Source {
			get { return GetSource_(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty); }
			set { SetSource(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty,value); }
		}
		/// <summary>
		/// TopPanelTemplate is a DataTemplate. The _Source member after it lets the template come
		/// from a MarkupExtension such as a resource lookup or a binding.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"TopPanelTemplate")]
		public System.Windows.DataTemplate TopPanelTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ReportDesignerPropertyGrid.TopPanelTemplateProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.TopPanelTemplateProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"TopPanelTemplate")]
		public MarkupExtension TopPanelTemplate_Source {
			get { return GetSource_(ReportDesignerPropertyGrid.TopPanelTemplateProperty); }
			set { SetSource(ReportDesignerPropertyGrid.TopPanelTemplateProperty,value); }
		}
	}
	/// <summary>
	/// Trigger counterpart of the style. The two flags and the template are compared as plain
	/// values, with no MarkupExtension forms.
	/// </summary>
	public class ReportDesignerPropertyGridTriggerExtension : DevExpress.Xpf.PropertyGrid.TypedStyles.PropertyGridControlTriggerExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowExpressions")]
		public bool ShowExpressions {
			get { return GetValue<bool>(ReportDesignerPropertyGrid.ShowExpressionsProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.ShowExpressionsProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"ShowFavoriteProperties")]
		public bool ShowFavoriteProperties {
			get { return GetValue<bool>(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.ShowFavoritePropertiesProperty,value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ReportDesignerPropertyGrid),"TopPanelTemplate")]
		public System.Windows.DataTemplate TopPanelTemplate {
			get { return GetValue<System.Windows.DataTemplate>(ReportDesignerPropertyGrid.TopPanelTemplateProperty, typeof(ReportDesignerPropertyGrid)); }
			set { SetValue(ReportDesignerPropertyGrid.TopPanelTemplateProperty,value); }
		}
	}


}
