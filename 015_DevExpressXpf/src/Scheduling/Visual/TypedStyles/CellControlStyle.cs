/*
 * Exposes CellControl's dependency properties as typed members that a style or trigger can set.
 * CellControlStyle pairs each property with a _Source twin that takes a MarkupExtension instead of
 * a plain value, and both members of a pair target the same dependency property through the
 * inherited GetValue/SetValue and GetSource_/SetSource helpers. CellControlTriggerExtension offers
 * only the plain-value side, plus IsSelected, which the style lacks. Derived cell styles reuse all
 * of these members by overriding GetTargetType.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	/// <summary>
	/// Base for the day, all-day, month and timeline cell styles, which override the target type
	/// and inherit every setter below.
	/// </summary>
	public class CellControlStyle : ChromePresenterBaseStyle {
		/// <summary>
		/// Derived styles return their own cell control type here instead.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(CellControl);
		}
		/// <summary>
		/// Each typed property follows one pattern. The getter calls GetValue with the dependency
		/// property and CellControl as owner type, and the setter hands the value to SetValue. The
		/// attribute records that same owner type and property name.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "Background")]
		public Brush Background {
			get { return GetValue<Brush>(CellControl.BackgroundProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BackgroundProperty, value); }
		}
		/// <summary>
		/// Targets the same BackgroundProperty as Background but carries a MarkupExtension, such as
		/// a binding or resource reference, rather than a Brush. It reads through GetSource_
		/// instead of GetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "Background")]
		public MarkupExtension Background_Source {
			get { return GetSource_(CellControl.BackgroundProperty); }
			set { SetSource(CellControl.BackgroundProperty, value); }
		}
		/// <summary>
		/// A plain double, not a Thickness; of the four edges, only bottom and left have setters in
		/// this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "BottomBorderThickness")]
		public double BottomBorderThickness {
			get { return GetValue<double>(CellControl.BottomBorderThicknessProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BottomBorderThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "BottomBorderThickness")]
		public MarkupExtension BottomBorderThickness_Source {
			get { return GetSource_(CellControl.BottomBorderThicknessProperty); }
			set { SetSource(CellControl.BottomBorderThicknessProperty, value); }
		}
		/// <summary>
		/// BrushSchema and DefaultBrushSchema are separate dependency properties of the same
		/// CellBrushSchema type, so either can be set alone.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "BrushSchema")]
		public CellBrushSchema BrushSchema {
			get { return GetValue<CellBrushSchema>(CellControl.BrushSchemaProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "BrushSchema")]
		public MarkupExtension BrushSchema_Source {
			get { return GetSource_(CellControl.BrushSchemaProperty); }
			set { SetSource(CellControl.BrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "DefaultBrushSchema")]
		public CellBrushSchema DefaultBrushSchema {
			get { return GetValue<CellBrushSchema>(CellControl.DefaultBrushSchemaProperty, typeof(CellControl)); }
			set { SetValue(CellControl.DefaultBrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "DefaultBrushSchema")]
		public MarkupExtension DefaultBrushSchema_Source {
			get { return GetSource_(CellControl.DefaultBrushSchemaProperty); }
			set { SetSource(CellControl.DefaultBrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "LeftBorderThickness")]
		public double LeftBorderThickness {
			get { return GetValue<double>(CellControl.LeftBorderThicknessProperty, typeof(CellControl)); }
			set { SetValue(CellControl.LeftBorderThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "LeftBorderThickness")]
		public MarkupExtension LeftBorderThickness_Source {
			get { return GetSource_(CellControl.LeftBorderThicknessProperty); }
			set { SetSource(CellControl.LeftBorderThicknessProperty, value); }
		}
		/// <summary>
		/// Its own property, independent of Background, with the same value and _Source pairing.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "SelectedBackground")]
		public Brush SelectedBackground {
			get { return GetValue<Brush>(CellControl.SelectedBackgroundProperty, typeof(CellControl)); }
			set { SetValue(CellControl.SelectedBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "SelectedBackground")]
		public MarkupExtension SelectedBackground_Source {
			get { return GetSource_(CellControl.SelectedBackgroundProperty); }
			set { SetSource(CellControl.SelectedBackgroundProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart of CellControlStyle. It repeats the plain-value members with the same
	/// getter/setter pattern but has no _Source members, so these accept only values, not markup
	/// extensions.
	/// </summary>
	public class CellControlTriggerExtension : ChromePresenterBaseTriggerExtension {

		[DXTypedStyleDescription(typeof(CellControl), "Background")]
		public Brush Background {
			get { return GetValue<Brush>(CellControl.BackgroundProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "BottomBorderThickness")]
		public double BottomBorderThickness {
			get { return GetValue<double>(CellControl.BottomBorderThicknessProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BottomBorderThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "BrushSchema")]
		public CellBrushSchema BrushSchema {
			get { return GetValue<CellBrushSchema>(CellControl.BrushSchemaProperty, typeof(CellControl)); }
			set { SetValue(CellControl.BrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "DefaultBrushSchema")]
		public CellBrushSchema DefaultBrushSchema {
			get { return GetValue<CellBrushSchema>(CellControl.DefaultBrushSchemaProperty, typeof(CellControl)); }
			set { SetValue(CellControl.DefaultBrushSchemaProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "LeftBorderThickness")]
		public double LeftBorderThickness {
			get { return GetValue<double>(CellControl.LeftBorderThicknessProperty, typeof(CellControl)); }
			set { SetValue(CellControl.LeftBorderThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(CellControl), "SelectedBackground")]
		public Brush SelectedBackground {
			get { return GetValue<Brush>(CellControl.SelectedBackgroundProperty, typeof(CellControl)); }
			set { SetValue(CellControl.SelectedBackgroundProperty, value); }
		}
		/// <summary>
		/// Offered only on the trigger extension; CellControlStyle has no IsSelected member.
		/// </summary>
		[DXTypedStyleDescription(typeof(CellControl), "IsSelected")]
		public bool IsSelected {
			get { return GetValue<bool>(CellControl.IsSelectedProperty, typeof(CellControl)); }
			set { SetValue(CellControl.IsSelectedProperty, value); }
		}
	}
}
