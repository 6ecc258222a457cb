/*
 * Typed style and trigger for StackedBarTotalLabel, derived from the chart text element typed
 * style and inheriting its members. Each property reads and writes one StackedBarTotalLabel
 * dependency property through GetValue<T> and SetValue. The style adds _Source twins that pass a
 * MarkupExtension to GetSource_ and SetSource for the same property. It also exposes the Customize
 * event, whose add and remove accessors route handlers to AddHandler and RemoveHandler with
 * StackedBarTotalLabel.CustomizeEvent. The trigger extension carries the five value properties but
 * neither the event nor the _Source twins.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Targets StackedBarTotalLabel. The attributes group its members under Presentation, except
	/// ResolveOverlappingMode, which is under Behavior.
	/// </summary>
	public class StackedBarTotalLabelStyle : ChartTextElementStyle {
		protected override Type GetTargetType() { return typeof(StackedBarTotalLabel); }
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorThickness")]
		[System.ComponentModel.Category("Presentation")]
		public int ConnectorThickness {
			get { return this.GetValue<int>(StackedBarTotalLabel.ConnectorThicknessProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ConnectorThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorThickness")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension ConnectorThickness_Source {
			get { return GetSource_(StackedBarTotalLabel.ConnectorThicknessProperty); }
			set { SetSource(StackedBarTotalLabel.ConnectorThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorVisible")]
		[System.ComponentModel.Category("Presentation")]
		public bool ConnectorVisible {
			get { return this.GetValue<bool>(StackedBarTotalLabel.ConnectorVisibleProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ConnectorVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorVisible")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension ConnectorVisible_Source {
			get { return GetSource_(StackedBarTotalLabel.ConnectorVisibleProperty); }
			set { SetSource(StackedBarTotalLabel.ConnectorVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "Indent")]
		[System.ComponentModel.Category("Presentation")]
		public int Indent {
			get { return this.GetValue<int>(StackedBarTotalLabel.IndentProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.IndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "Indent")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension Indent_Source {
			get { return GetSource_(StackedBarTotalLabel.IndentProperty); }
			set { SetSource(StackedBarTotalLabel.IndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ResolveOverlappingMode")]
		[System.ComponentModel.Category("Behavior")]
		public ResolveOverlappingMode ResolveOverlappingMode {
			get { return this.GetValue<ResolveOverlappingMode>(StackedBarTotalLabel.ResolveOverlappingModeProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ResolveOverlappingModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ResolveOverlappingMode")]
		[System.ComponentModel.Category("Behavior")]
		public MarkupExtension ResolveOverlappingMode_Source {
			get { return GetSource_(StackedBarTotalLabel.ResolveOverlappingModeProperty); }
			set { SetSource(StackedBarTotalLabel.ResolveOverlappingModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Presentation")]
		public string TextPattern {
			get { return this.GetValue<string>(StackedBarTotalLabel.TextPatternProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.TextPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Presentation")]
		public MarkupExtension TextPattern_Source {
			get { return GetSource_(StackedBarTotalLabel.TextPatternProperty); }
			set { SetSource(StackedBarTotalLabel.TextPatternProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "Customize")]
		public event CustomizeTotalLabelEventHandler Customize {
			add { AddHandler(StackedBarTotalLabel.CustomizeEvent, value); }
			remove { RemoveHandler(StackedBarTotalLabel.CustomizeEvent, value); }
		}
	}
	/// <summary>
	/// Trigger counterpart with the same five value properties keyed on the same fields; it has no
	/// Customize event and no _Source twins.
	/// </summary>
	public class StackedBarTotalLabelTriggerExtension : ChartTextElementTriggerExtension {
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorThickness")]
		[System.ComponentModel.Category("Presentation")]
		public int ConnectorThickness {
			get { return this.GetValue<int>(StackedBarTotalLabel.ConnectorThicknessProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ConnectorThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ConnectorVisible")]
		[System.ComponentModel.Category("Presentation")]
		public bool ConnectorVisible {
			get { return this.GetValue<bool>(StackedBarTotalLabel.ConnectorVisibleProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ConnectorVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "Indent")]
		[System.ComponentModel.Category("Presentation")]
		public int Indent {
			get { return this.GetValue<int>(StackedBarTotalLabel.IndentProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.IndentProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "ResolveOverlappingMode")]
		[System.ComponentModel.Category("Behavior")]
		public ResolveOverlappingMode ResolveOverlappingMode {
			get { return this.GetValue<ResolveOverlappingMode>(StackedBarTotalLabel.ResolveOverlappingModeProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.ResolveOverlappingModeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(StackedBarTotalLabel), "TextPattern")]
		[System.ComponentModel.Category("Presentation")]
		public string TextPattern {
			get { return this.GetValue<string>(StackedBarTotalLabel.TextPatternProperty, typeof(StackedBarTotalLabel)); }
			set { SetValue(StackedBarTotalLabel.TextPatternProperty, value); }
		}
	}
}
