/*
 * Provides typed style and trigger-extension classes for BandHeaderAdorner, built on top of the
 * diagram library's RulerScaleBase style and trigger types. The style overrides GetTargetType to
 * name BandHeaderAdorner. It wraps eight adorner dependency properties twice: once as a typed
 * value read and written through GetValue and SetValue, and once as a _Source member that carries
 * a MarkupExtension through GetSource_ and SetSource. The trigger extension repeats the eight
 * value wrappers with no _Source members and no GetTargetType override. Every wrapper passes the
 * matching BandHeaderAdorner...Property identifier, and neither class declares fields.
 */
using System;using DevExpress.Xpf.TypedStyles;
using System.Windows;using DevExpress.Xpf.Reports.UserDesigner.General;using DevExpress.Xpf.Core;using System.Windows.Controls;using System.Windows.Data;using System.Windows.Media.Imaging;using DevExpress.Xpf.Editors;using DevExpress.Xpf.Reports.UserDesigner.Editors;using DevExpress.Xml;using System.Collections.ObjectModel;using DevExpress.Xpf.Reports.UserDesigner.Commands;using System.Reflection;using System.Threading.Tasks;using System.Windows.Automation.Peers;using DevExpress.Xpf.Contexts;using System.Collections;using DevExpress.Xpf.Grid;using System.Collections.Generic;using System.Windows.Media;using System.Windows.Input;using System.Drawing.Design;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	public class BandHeaderAdornerStyle : DevExpress.Xpf.Diagram.TypedStyles.RulerScaleBaseStyle{
		/// <summary>
		/// This replaces whatever target RulerScaleBaseStyle reports, so styles built from this
		/// class apply to BandHeaderAdorner.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(BandHeaderAdorner);
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandKind")]
		public DevExpress.XtraReports.UI.BandKind BandKind  {
			// BandKind is the XtraReports band enum. Like any C# enum it accepts undefined
			// integers, which this setter forwards unchecked.
			get { return GetValue<DevExpress.XtraReports.UI.BandKind>(BandHeaderAdorner.BandKindProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandKindProperty, value); }
		}
		/// <summary>
		/// This _Source twin reuses the value wrapper's description string, so two members describe
		/// one adorner property. Both must change together if the property is renamed.
		/// </summary>
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandKind")]
		public System.Windows.Markup.MarkupExtension BandKind_Source {
			// It reads back through GetSource_, the counterpart of SetSource, not through
			// GetValue. A source and a plain value for BandKind are therefore stored through
			// different base calls.
			get { return GetSource_(BandHeaderAdorner.BandKindProperty);}
			set { SetSource(BandHeaderAdorner.BandKindProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandName")]
		public string BandName  {
			get { return GetValue<string>(BandHeaderAdorner.BandNameProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandName")]
		public System.Windows.Markup.MarkupExtension BandName_Source {
			get { return GetSource_(BandHeaderAdorner.BandNameProperty);}
			set { SetSource(BandHeaderAdorner.BandNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandNestingLevel")]
		public int BandNestingLevel  {
			get { return GetValue<int>(BandHeaderAdorner.BandNestingLevelProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandNestingLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandNestingLevel")]
		public System.Windows.Markup.MarkupExtension BandNestingLevel_Source {
			get { return GetSource_(BandHeaderAdorner.BandNestingLevelProperty);}
			set { SetSource(BandHeaderAdorner.BandNestingLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandPanelGap")]
		public double BandPanelGap  {
			get { return GetValue<double>(BandHeaderAdorner.BandPanelGapProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandPanelGapProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandPanelGap")]
		public System.Windows.Markup.MarkupExtension BandPanelGap_Source {
			get { return GetSource_(BandHeaderAdorner.BandPanelGapProperty);}
			set { SetSource(BandHeaderAdorner.BandPanelGapProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "DiagramItem")]
		public BandDiagramItemBase DiagramItem  {
			get { return GetValue<BandDiagramItemBase>(BandHeaderAdorner.DiagramItemProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.DiagramItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "DiagramItem")]
		public System.Windows.Markup.MarkupExtension DiagramItem_Source {
			get { return GetSource_(BandHeaderAdorner.DiagramItemProperty);}
			set { SetSource(BandHeaderAdorner.DiagramItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "HeaderLevelWidth")]
		public double HeaderLevelWidth  {
			get { return GetValue<double>(BandHeaderAdorner.HeaderLevelWidthProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.HeaderLevelWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "HeaderLevelWidth")]
		public System.Windows.Markup.MarkupExtension HeaderLevelWidth_Source {
			get { return GetSource_(BandHeaderAdorner.HeaderLevelWidthProperty);}
			set { SetSource(BandHeaderAdorner.HeaderLevelWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "IsBandSelected")]
		public bool IsBandSelected  {
			get { return GetValue<bool>(BandHeaderAdorner.IsBandSelectedProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.IsBandSelectedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "IsBandSelected")]
		public System.Windows.Markup.MarkupExtension IsBandSelected_Source {
			get { return GetSource_(BandHeaderAdorner.IsBandSelectedProperty);}
			set { SetSource(BandHeaderAdorner.IsBandSelectedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "MaxBandNestingLevel")]
		public int MaxBandNestingLevel  {
			get { return GetValue<int>(BandHeaderAdorner.MaxBandNestingLevelProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.MaxBandNestingLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "MaxBandNestingLevel")]
		public System.Windows.Markup.MarkupExtension MaxBandNestingLevel_Source {
			get { return GetSource_(BandHeaderAdorner.MaxBandNestingLevelProperty);}
			set { SetSource(BandHeaderAdorner.MaxBandNestingLevelProperty, value); }
		}
	}
	/// <summary>
	/// This derives from RulerScaleBaseTriggerExtension, in step with the style deriving from
	/// RulerScaleBaseStyle, and adds only value wrappers.
	/// </summary>
	public class BandHeaderAdornerTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.RulerScaleBaseTriggerExtension{
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandKind")]
		public DevExpress.XtraReports.UI.BandKind BandKind  {
			// Each trigger wrapper uses the same identifier and owner type as its style
			// counterpart, so both classes address the same BandHeaderAdorner dependency
			// properties.
			get { return GetValue<DevExpress.XtraReports.UI.BandKind>(BandHeaderAdorner.BandKindProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandKindProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandName")]
		public string BandName  {
			get { return GetValue<string>(BandHeaderAdorner.BandNameProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandNameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandNestingLevel")]
		public int BandNestingLevel  {
			get { return GetValue<int>(BandHeaderAdorner.BandNestingLevelProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandNestingLevelProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "BandPanelGap")]
		public double BandPanelGap  {
			get { return GetValue<double>(BandHeaderAdorner.BandPanelGapProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.BandPanelGapProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "DiagramItem")]
		public BandDiagramItemBase DiagramItem  {
			get { return GetValue<BandDiagramItemBase>(BandHeaderAdorner.DiagramItemProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.DiagramItemProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "HeaderLevelWidth")]
		public double HeaderLevelWidth  {
			get { return GetValue<double>(BandHeaderAdorner.HeaderLevelWidthProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.HeaderLevelWidthProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "IsBandSelected")]
		public bool IsBandSelected  {
			get { return GetValue<bool>(BandHeaderAdorner.IsBandSelectedProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.IsBandSelectedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(BandHeaderAdorner), "MaxBandNestingLevel")]
		public int MaxBandNestingLevel  {
			get { return GetValue<int>(BandHeaderAdorner.MaxBandNestingLevelProperty, typeof(BandHeaderAdorner)); }
			set { SetValue(BandHeaderAdorner.MaxBandNestingLevelProperty, value); }
		}
	}
}
