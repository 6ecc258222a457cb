/*
 * Exposes the merging properties declared by MergingProperties as typed members of a style and a
 * trigger extension: AllowMerging, ElementMergingBehavior, HideElements, Name and
 * ToolBarMergeStyle. Every getter and setter goes through GetValue or SetValue with the matching
 * dependency property and MergingProperties as declaring type. In the style, each property has a
 * _Source twin that takes a markup extension through GetSource_ and SetSource. The trigger
 * extension has the same five typed members without _Source twins. AllowMerging is marked obsolete
 * in favour of ElementMergingBehavior, and HideElements is hidden from editors, in both classes.
 */
using DevExpress.Xpf.Bars;
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using System.Windows;
namespace DevExpress.Xpf.Bars.TypedStyles {
	public class MergingPropertiesStyle : TypedStyleBase {
		/// <summary>
		/// Nullable bool, so null is a third state distinct from false. Obsolete makes any compiled
		/// use raise a warning pointing to ElementMergingBehavior, and the EditorBrowsable and
		/// Browsable settings keep it out of IntelliSense and property grids while XAML can still
		/// set it.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "AllowMerging")]
		[Obsolete("Use the ElementMergingBehavior property instead")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Nullable<bool> AllowMerging {
			get { return GetValue<System.Nullable<bool>>(MergingProperties.AllowMergingProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.AllowMergingProperty, value); }
		}
		/// <summary>
		/// Markup-extension form of AllowMerging, carrying the same obsolete and hidden markings so
		/// it is not offered as a way around them.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "AllowMerging")]
		[Obsolete("Use the ElementMergingBehavior property instead")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public MarkupExtension AllowMerging_Source {
			get { return GetSource_(MergingProperties.AllowMergingProperty); }
			set { SetSource(MergingProperties.AllowMergingProperty, value); }
		}
		/// <summary>
		/// Typed replacement for AllowMerging, using the ElementMergingBehavior enum from the Bars
		/// namespace.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "ElementMergingBehavior")]
		public DevExpress.Xpf.Bars.ElementMergingBehavior ElementMergingBehavior {
			get { return GetValue<DevExpress.Xpf.Bars.ElementMergingBehavior>(MergingProperties.ElementMergingBehaviorProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.ElementMergingBehaviorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "ElementMergingBehavior")]
		public MarkupExtension ElementMergingBehavior_Source {
			get { return GetSource_(MergingProperties.ElementMergingBehaviorProperty); }
			set { SetSource(MergingProperties.ElementMergingBehaviorProperty, value); }
		}
		/// <summary>
		/// Hidden from IntelliSense and property grids, but not marked obsolete, so assigning it
		/// compiles without a warning.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "HideElements")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public bool HideElements {
			get { return GetValue<bool>(MergingProperties.HideElementsProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.HideElementsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "HideElements")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public MarkupExtension HideElements_Source {
			get { return GetSource_(MergingProperties.HideElementsProperty); }
			set { SetSource(MergingProperties.HideElementsProperty, value); }
		}
		/// <summary>
		/// String value read and written under MergingProperties.NameProperty; it is a typed
		/// member, not the element's own Name.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "Name")]
		public string Name {
			get { return GetValue<string>(MergingProperties.NameProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.NameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "Name")]
		public MarkupExtension Name_Source {
			get { return GetSource_(MergingProperties.NameProperty); }
			set { SetSource(MergingProperties.NameProperty, value); }
		}
		/// <summary>
		/// Enum-typed member; setting it passes the ToolBarMergeStyle value straight to SetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "ToolBarMergeStyle")]
		public DevExpress.Xpf.Bars.ToolBarMergeStyle ToolBarMergeStyle {
			get { return GetValue<DevExpress.Xpf.Bars.ToolBarMergeStyle>(MergingProperties.ToolBarMergeStyleProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.ToolBarMergeStyleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "ToolBarMergeStyle")]
		public MarkupExtension ToolBarMergeStyle_Source {
			get { return GetSource_(MergingProperties.ToolBarMergeStyleProperty); }
			set { SetSource(MergingProperties.ToolBarMergeStyleProperty, value); }
		}
	}

	/// <summary>
	/// Trigger extension over TypedTriggerBaseExtension with the same five typed members and the
	/// same attributes as the style, but no _Source twins.
	/// </summary>
	public class MergingPropertiesTriggerExtension : TypedTriggerBaseExtension {
		/// <summary>
		/// Keeps the obsolete and hidden markings from the style, so trigger conditions on
		/// AllowMerging raise the same compiler warning.
		/// </summary>
		[DXTypedStyleDescription(typeof(MergingProperties), "AllowMerging")]
		[Obsolete("Use the ElementMergingBehavior property instead")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public System.Nullable<bool> AllowMerging {
			get { return GetValue<System.Nullable<bool>>(MergingProperties.AllowMergingProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.AllowMergingProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "ElementMergingBehavior")]
		public DevExpress.Xpf.Bars.ElementMergingBehavior ElementMergingBehavior {
			get { return GetValue<DevExpress.Xpf.Bars.ElementMergingBehavior>(MergingProperties.ElementMergingBehaviorProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.ElementMergingBehaviorProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "HideElements")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Browsable(false)]
		public bool HideElements {
			get { return GetValue<bool>(MergingProperties.HideElementsProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.HideElementsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "Name")]
		public string Name {
			get { return GetValue<string>(MergingProperties.NameProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.NameProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MergingProperties), "ToolBarMergeStyle")]
		public DevExpress.Xpf.Bars.ToolBarMergeStyle ToolBarMergeStyle {
			get { return GetValue<DevExpress.Xpf.Bars.ToolBarMergeStyle>(MergingProperties.ToolBarMergeStyleProperty, typeof(MergingProperties)); }
			set { SetValue(MergingProperties.ToolBarMergeStyleProperty, value); }
		}
	}
}
