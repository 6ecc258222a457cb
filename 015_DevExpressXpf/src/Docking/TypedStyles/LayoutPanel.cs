/*
 * Maps LayoutPanel dependency properties onto a typed style and a typed trigger, giving each one a
 * named, type-checked member. In LayoutPanelStyle each property comes as a typed value forwarded
 * to GetValue and SetValue, plus a _Source twin that passes a MarkupExtension to SetSource for the
 * same dependency property. LayoutPanelTriggerExtension repeats the value members without twins
 * and adds ten more, from ActualTabBackgroundColor to Uri, that the style class never declares.
 * DocumentPanelStyle and DocumentPanelTriggerExtension derive from these two classes and add
 * document-only members.
 */
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Docking.Base;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Media;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	/// <summary>
	/// Derives from ContentItemStyle and is itself the base of DocumentPanelStyle, so anything
	/// added here also appears on DocumentPanel styles.
	/// </summary>
	public class LayoutPanelStyle : ContentItemStyle
	{
		/// <summary>
		/// Reports LayoutPanel as the target; DocumentPanelStyle overrides this again to return
		/// DocumentPanel.
		/// </summary>
		protected override Type GetTargetType()
		{
			return typeof(LayoutPanel);
		}
		/// <summary>
		/// A bool forwarded to AllowDockToDocumentGroupProperty; the getter names LayoutPanel as
		/// the owner type, as every getter in this file does.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "AllowDockToDocumentGroup")]
		public bool AllowDockToDocumentGroup
		{
			get
			{
				return GetValue<bool>(LayoutPanel.AllowDockToDocumentGroupProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AllowDockToDocumentGroupProperty, value);
			}
		}
		/// <summary>
		/// The _Source twin: the setter passes a MarkupExtension, for example a Binding or
		/// DynamicResource, to SetSource for the same property, and the getter reads through
		/// GetSource_ instead of GetValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "AllowDockToDocumentGroup")]
		public MarkupExtension AllowDockToDocumentGroup_Source
		{
			get
			{
				return GetSource_(LayoutPanel.AllowDockToDocumentGroupProperty);
			}
			set
			{
				SetSource(LayoutPanel.AllowDockToDocumentGroupProperty, value);
			}
		}
		/// <summary>
		/// AutoHidden and AutoHideExpandState below are separate dependency properties, one a bool
		/// and one an AutoHideExpandState value, each set on its own.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHidden")]
		public bool AutoHidden
		{
			get
			{
				return GetValue<bool>(LayoutPanel.AutoHiddenProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AutoHiddenProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHidden")]
		public MarkupExtension AutoHidden_Source
		{
			get
			{
				return GetSource_(LayoutPanel.AutoHiddenProperty);
			}
			set
			{
				SetSource(LayoutPanel.AutoHiddenProperty, value);
			}
		}
		/// <summary>
		/// The property and its type share the name AutoHideExpandState; C# resolves the generic
		/// argument to the type and the bare name inside the class to the property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHideExpandState")]
		public AutoHideExpandState AutoHideExpandState
		{
			get
			{
				return GetValue<AutoHideExpandState>(LayoutPanel.AutoHideExpandStateProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AutoHideExpandStateProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHideExpandState")]
		public MarkupExtension AutoHideExpandState_Source
		{
			get
			{
				return GetSource_(LayoutPanel.AutoHideExpandStateProperty);
			}
			set
			{
				SetSource(LayoutPanel.AutoHideExpandStateProperty, value);
			}
		}
		/// <summary>
		/// Takes a System.Windows.Controls.ScrollBarVisibility value, which is why that namespace
		/// is imported; VerticalScrollBarVisibility further down follows the same shape.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "HorizontalScrollBarVisibility")]
		public ScrollBarVisibility HorizontalScrollBarVisibility
		{
			get
			{
				return GetValue<ScrollBarVisibility>(LayoutPanel.HorizontalScrollBarVisibilityProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.HorizontalScrollBarVisibilityProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "HorizontalScrollBarVisibility")]
		public MarkupExtension HorizontalScrollBarVisibility_Source
		{
			get
			{
				return GetSource_(LayoutPanel.HorizontalScrollBarVisibilityProperty);
			}
			set
			{
				SetSource(LayoutPanel.HorizontalScrollBarVisibilityProperty, value);
			}
		}
		/// <summary>
		/// Category("Content") groups this member with other content options in property grids that
		/// read CategoryAttribute; its _Source twin below carries the same category.
		/// </summary>
		[Category("Content"), DXTypedStyleDescription(typeof(LayoutPanel), "ShowBorder")]
		public bool ShowBorder
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowBorderProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowBorderProperty, value);
			}
		}
		[Category("Content"), DXTypedStyleDescription(typeof(LayoutPanel), "ShowBorder")]
		public MarkupExtension ShowBorder_Source
		{
			get
			{
				return GetSource_(LayoutPanel.ShowBorderProperty);
			}
			set
			{
				SetSource(LayoutPanel.ShowBorderProperty, value);
			}
		}
		/// <summary>
		/// ShowCollapseButton, ShowExpandButton and ShowHideButton are three independent bools,
		/// each with its own dependency property and its own _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowCollapseButton")]
		public bool ShowCollapseButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowCollapseButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowCollapseButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowCollapseButton")]
		public MarkupExtension ShowCollapseButton_Source
		{
			get
			{
				return GetSource_(LayoutPanel.ShowCollapseButtonProperty);
			}
			set
			{
				SetSource(LayoutPanel.ShowCollapseButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowExpandButton")]
		public bool ShowExpandButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowExpandButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowExpandButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowExpandButton")]
		public MarkupExtension ShowExpandButton_Source
		{
			get
			{
				return GetSource_(LayoutPanel.ShowExpandButtonProperty);
			}
			set
			{
				SetSource(LayoutPanel.ShowExpandButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowHideButton")]
		public bool ShowHideButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowHideButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowHideButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowHideButton")]
		public MarkupExtension ShowHideButton_Source
		{
			get
			{
				return GetSource_(LayoutPanel.ShowHideButtonProperty);
			}
			set
			{
				SetSource(LayoutPanel.ShowHideButtonProperty, value);
			}
		}
		/// <summary>
		/// Another bool-plus-twin pair; no member here links it to AllowDockToDocumentGroup or any
		/// other property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowInDocumentSelector")]
		public bool ShowInDocumentSelector
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowInDocumentSelectorProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowInDocumentSelectorProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowInDocumentSelector")]
		public MarkupExtension ShowInDocumentSelector_Source
		{
			get
			{
				return GetSource_(LayoutPanel.ShowInDocumentSelectorProperty);
			}
			set
			{
				SetSource(LayoutPanel.ShowInDocumentSelectorProperty, value);
			}
		}
		/// <summary>
		/// Takes a System.Windows.Media.Color struct, not a Brush, which is why the Media namespace
		/// is imported; the TabHeader category groups it in property grids.
		/// </summary>
		[Category("TabHeader"), DXTypedStyleDescription(typeof(LayoutPanel), "TabBackgroundColor")]
		public Color TabBackgroundColor
		{
			get
			{
				return GetValue<Color>(LayoutPanel.TabBackgroundColorProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.TabBackgroundColorProperty, value);
			}
		}
		/// <summary>
		/// Twin of TabBackgroundColor with the same TabHeader category, so the two appear together.
		/// </summary>
		[Category("TabHeader"), DXTypedStyleDescription(typeof(LayoutPanel), "TabBackgroundColor")]
		public MarkupExtension TabBackgroundColor_Source
		{
			get
			{
				return GetSource_(LayoutPanel.TabBackgroundColorProperty);
			}
			set
			{
				SetSource(LayoutPanel.TabBackgroundColorProperty, value);
			}
		}
		/// <summary>
		/// The last style property: the style class has eleven value members, each paired with a
		/// _Source twin.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "VerticalScrollBarVisibility")]
		public ScrollBarVisibility VerticalScrollBarVisibility
		{
			get
			{
				return GetValue<ScrollBarVisibility>(LayoutPanel.VerticalScrollBarVisibilityProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.VerticalScrollBarVisibilityProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "VerticalScrollBarVisibility")]
		public MarkupExtension VerticalScrollBarVisibility_Source
		{
			get
			{
				return GetSource_(LayoutPanel.VerticalScrollBarVisibilityProperty);
			}
			set
			{
				SetSource(LayoutPanel.VerticalScrollBarVisibilityProperty, value);
			}
		}
		/// <summary>
		/// An explicit public parameterless constructor with an empty body; XAML needs such a
		/// constructor to create the style, and this one does no setup of its own.
		/// </summary>
		public LayoutPanelStyle()
		{
		}
	}
	/// <summary>
	/// Trigger counterpart, derived from ContentItemTriggerExtension and used as the base of
	/// DocumentPanelTriggerExtension; its members call GetValue and SetValue exactly as the style's
	/// members do.
	/// </summary>
	public class LayoutPanelTriggerExtension : ContentItemTriggerExtension
	{
		/// <summary>
		/// The first eleven members mirror the style's value properties in the same order, but
		/// without _Source twins.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "AllowDockToDocumentGroup")]
		public bool AllowDockToDocumentGroup
		{
			get
			{
				return GetValue<bool>(LayoutPanel.AllowDockToDocumentGroupProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AllowDockToDocumentGroupProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHidden")]
		public bool AutoHidden
		{
			get
			{
				return GetValue<bool>(LayoutPanel.AutoHiddenProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AutoHiddenProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "AutoHideExpandState")]
		public AutoHideExpandState AutoHideExpandState
		{
			get
			{
				return GetValue<AutoHideExpandState>(LayoutPanel.AutoHideExpandStateProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.AutoHideExpandStateProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "HorizontalScrollBarVisibility")]
		public ScrollBarVisibility HorizontalScrollBarVisibility
		{
			get
			{
				return GetValue<ScrollBarVisibility>(LayoutPanel.HorizontalScrollBarVisibilityProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.HorizontalScrollBarVisibilityProperty, value);
			}
		}
		/// <summary>
		/// Keeps the Content category of the style version, so both sides list alike in property
		/// grids.
		/// </summary>
		[Category("Content"), DXTypedStyleDescription(typeof(LayoutPanel), "ShowBorder")]
		public bool ShowBorder
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowBorderProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowBorderProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowCollapseButton")]
		public bool ShowCollapseButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowCollapseButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowCollapseButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowExpandButton")]
		public bool ShowExpandButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowExpandButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowExpandButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowHideButton")]
		public bool ShowHideButton
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowHideButtonProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowHideButtonProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "ShowInDocumentSelector")]
		public bool ShowInDocumentSelector
		{
			get
			{
				return GetValue<bool>(LayoutPanel.ShowInDocumentSelectorProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ShowInDocumentSelectorProperty, value);
			}
		}
		/// <summary>
		/// Color-typed with the TabHeader category; ActualTabBackgroundColor further down is a
		/// different dependency property, not an alias.
		/// </summary>
		[Category("TabHeader"), DXTypedStyleDescription(typeof(LayoutPanel), "TabBackgroundColor")]
		public Color TabBackgroundColor
		{
			get
			{
				return GetValue<Color>(LayoutPanel.TabBackgroundColorProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.TabBackgroundColorProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "VerticalScrollBarVisibility")]
		public ScrollBarVisibility VerticalScrollBarVisibility
		{
			get
			{
				return GetValue<ScrollBarVisibility>(LayoutPanel.VerticalScrollBarVisibilityProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.VerticalScrollBarVisibilityProperty, value);
			}
		}
		/// <summary>
		/// From here on the members exist only on the trigger side; LayoutPanelStyle declares no
		/// member for any of them, so only this class and its subclass offer them.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "ActualTabBackgroundColor")]
		public Color ActualTabBackgroundColor
		{
			get
			{
				return GetValue<Color>(LayoutPanel.ActualTabBackgroundColorProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ActualTabBackgroundColorProperty, value);
			}
		}
		/// <summary>
		/// ContentPresenter and Control below are both typed as UIElement, so any UIElement
		/// reference fits either one.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "ContentPresenter")]
		public UIElement ContentPresenter
		{
			get
			{
				return GetValue<UIElement>(LayoutPanel.ContentPresenterProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ContentPresenterProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "Control")]
		public UIElement Control
		{
			get
			{
				return GetValue<UIElement>(LayoutPanel.ControlProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.ControlProperty, value);
			}
		}
		/// <summary>
		/// DockItemState and FloatState are each named like their type and rely on the same name
		/// rule as AutoHideExpandState.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "DockItemState")]
		public DockItemState DockItemState
		{
			get
			{
				return GetValue<DockItemState>(LayoutPanel.DockItemStateProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.DockItemStateProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "FloatState")]
		public FloatState FloatState
		{
			get
			{
				return GetValue<FloatState>(LayoutPanel.FloatStateProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.FloatStateProperty, value);
			}
		}
		/// <summary>
		/// HasBorder is its own dependency property, separate from ShowBorder above.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "HasBorder")]
		public bool HasBorder
		{
			get
			{
				return GetValue<bool>(LayoutPanel.HasBorderProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.HasBorderProperty, value);
			}
		}
		/// <summary>
		/// IsMaximized and IsMinimized are two independent bools, each forwarded to its own
		/// dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "IsMaximized")]
		public bool IsMaximized
		{
			get
			{
				return GetValue<bool>(LayoutPanel.IsMaximizedProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.IsMaximizedProperty, value);
			}
		}
		[DXTypedStyleDescription(typeof(LayoutPanel), "IsMinimized")]
		public bool IsMinimized
		{
			get
			{
				return GetValue<bool>(LayoutPanel.IsMinimizedProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.IsMinimizedProperty, value);
			}
		}
		/// <summary>
		/// Typed as the LayoutGroup class from the docking layer, a reference rather than a value
		/// type.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "Layout")]
		public LayoutGroup Layout
		{
			get
			{
				return GetValue<LayoutGroup>(LayoutPanel.LayoutProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.LayoutProperty, value);
			}
		}
		/// <summary>
		/// Typed as System.Uri; it is the last of the ten trigger-only members.
		/// </summary>
		[DXTypedStyleDescription(typeof(LayoutPanel), "Uri")]
		public Uri Uri
		{
			get
			{
				return GetValue<Uri>(LayoutPanel.UriProperty, typeof(LayoutPanel));
			}
			set
			{
				SetValue(LayoutPanel.UriProperty, value);
			}
		}
	}
}
