/*
 * Defines the shared typed-style base for the chart designer's gallery controls. The Add
 * annotation, indicator and series pairs derive directly from these two classes, and the
 * change-series-view-type pair derives through the series pair. Both classes map CLR properties
 * onto ChartDesignerGalleryControlBase dependency properties via GetValue<T> and SetValue, so a
 * value set through either class lands on the same property. The trigger extension also exposes
 * Groups; the style instead pairs each of its three properties with a MarkupExtension _Source
 * twin.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles {
	using System;
	using DevExpress.XtraReports.UI;
	using System.Windows;
	using System.Windows.Markup;
	using ME = DevExpress.Xpf.Reports.UserDesigner.ChartDesigner.Native.TypedStyles.ChartDesignerGalleryControlBaseStyle;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Utils;
	using System.Collections.Generic;
	using System.Windows.Input;
	using System.Windows.Controls;
	
	public class ChartDesignerGalleryControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "CloseWindowAfterSelectItem")]
		public bool CloseWindowAfterSelectItem { 
			get { return this.GetValue<bool>(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty, value); }
		}
		/// <summary>
		/// IsGroupCaptionVisible uses DefaultBoolean, which has a Default member besides True and
		/// False, so a trigger can state no explicit preference.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "IsGroupCaptionVisible")]
		public DefaultBoolean IsGroupCaptionVisible { 
			get { return this.GetValue<DefaultBoolean>(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty, value); }
		}
		/// <summary>
		/// SelectItemCommand is typed as the WPF ICommand interface, so any command implementation
		/// can be assigned through a trigger.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "SelectItemCommand")]
		public ICommand SelectItemCommand { 
			get { return this.GetValue<ICommand>(ChartDesignerGalleryControlBase.SelectItemCommandProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.SelectItemCommandProperty, value); }
		}
		/// <summary>
		/// Groups reads and writes an IEnumerable&lt;ChartElementGroup&gt;. The style class below
		/// declares no Groups member, so among these two classes only the trigger extension sets
		/// it.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "Groups")]
		public IEnumerable<ChartElementGroup> Groups { 
			get { return this.GetValue<IEnumerable<ChartElementGroup>>(ChartDesignerGalleryControlBase.GroupsProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.GroupsProperty, value); }
		}
	}

	#region #ME
	/// <summary>
	/// Base style for every gallery-control style shown here; each derived style overrides
	/// GetTargetType again with its own control type.
	/// </summary>
	public class ChartDesignerGalleryControlBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType()
		{
			return typeof(ChartDesignerGalleryControlBase);
		}
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "CloseWindowAfterSelectItem")]
		public bool CloseWindowAfterSelectItem { 
			get { return this.GetValue<bool>(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty, value); }
		}
		/// <summary>
		/// The _Source twin of CloseWindowAfterSelectItem sets the same bool dependency property
		/// from a MarkupExtension, so the flag can follow a binding instead of a literal.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "CloseWindowAfterSelectItem")]
		public MarkupExtension CloseWindowAfterSelectItem_Source { 
			get { return GetSource_(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty); }
			set { SetSource(ChartDesignerGalleryControlBase.CloseWindowAfterSelectItemProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "IsGroupCaptionVisible")]
		public DefaultBoolean IsGroupCaptionVisible { 
			get { return this.GetValue<DefaultBoolean>(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "IsGroupCaptionVisible")]
		public MarkupExtension IsGroupCaptionVisible_Source { 
			get { return GetSource_(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty); }
			set { SetSource(ChartDesignerGalleryControlBase.IsGroupCaptionVisibleProperty, value); } 
		}
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "SelectItemCommand")]
		public ICommand SelectItemCommand { 
			get { return this.GetValue<ICommand>(ChartDesignerGalleryControlBase.SelectItemCommandProperty, typeof(ChartDesignerGalleryControlBase)); }
			set { SetValue(ChartDesignerGalleryControlBase.SelectItemCommandProperty, value); }
		}
		/// <summary>
		/// SelectItemCommand_Source lets the command come from a markup extension; both it and
		/// SelectItemCommand use SelectItemCommandProperty as their key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChartDesignerGalleryControlBase), "SelectItemCommand")]
		public MarkupExtension SelectItemCommand_Source { 
			get { return GetSource_(ChartDesignerGalleryControlBase.SelectItemCommandProperty); }
			set { SetSource(ChartDesignerGalleryControlBase.SelectItemCommandProperty, value); } 
		}
	}
	#endregion #ME
}
