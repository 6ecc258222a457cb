/*
 * Describes the dependency properties of XRDiagramItemBase for typed styles in the report
 * designer's diagram. These cover band state flags, a context menu and its template, layout
 * properties, three delegate properties and two display flags. Every property appears as a value
 * member and a MarkupExtension source member that share one attribute and one dependency property.
 * Values are routed through GetValue and SetValue, and sources through GetSource_ and SetSource
 * from TypedStyleBase. Value getters also pass XRDiagramItemBase as the owner type, which the
 * source getters do not.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram.Layout;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class XRDiagramItemBaseStyle : TypedStyleBase {
        /// <summary>
        /// BandCollapsed and the two band flags after it are bool, so GetValue&lt;bool&gt; returns
        /// a non-nullable value. A style that needs an extension instead of true or false uses the
        /// matching _Source member.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandCollapsed")]
        public bool BandCollapsed {
            get { return GetValue<bool>(XRDiagramItemBase.BandCollapsedProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandCollapsedProperty, value); }
        }
        /// <summary>
        /// Source twin of BandCollapsed: it shares the attribute and dependency property, but
        /// GetSource_ is called without an owner type.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandCollapsed")]
        public MarkupExtension BandCollapsed_Source {
            get { return GetSource_(XRDiagramItemBase.BandCollapsedProperty); }
            set { SetSource(XRDiagramItemBase.BandCollapsedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandContentVisible")]
        public bool BandContentVisible {
            get { return GetValue<bool>(XRDiagramItemBase.BandContentVisibleProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandContentVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandContentVisible")]
        public MarkupExtension BandContentVisible_Source {
            get { return GetSource_(XRDiagramItemBase.BandContentVisibleProperty); }
            set { SetSource(XRDiagramItemBase.BandContentVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandHeaderVisible")]
        public bool BandHeaderVisible {
            get { return GetValue<bool>(XRDiagramItemBase.BandHeaderVisibleProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandHeaderVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandHeaderVisible")]
        public MarkupExtension BandHeaderVisible_Source {
            get { return GetSource_(XRDiagramItemBase.BandHeaderVisibleProperty); }
            set { SetSource(XRDiagramItemBase.BandHeaderVisibleProperty, value); }
        }
        /// <summary>
        /// ContextMenu takes a PopupMenu from DevExpress.Xpf.Bars, and ContextMenuTemplate below
        /// takes a DataTemplate. This class keeps them as two separate dependency properties and
        /// does not relate one to the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenu")]
        public PopupMenu ContextMenu {
            get { return GetValue<PopupMenu>(XRDiagramItemBase.ContextMenuProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ContextMenuProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenu")]
        public MarkupExtension ContextMenu_Source {
            get { return GetSource_(XRDiagramItemBase.ContextMenuProperty); }
            set { SetSource(XRDiagramItemBase.ContextMenuProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenuTemplate")]
        public DataTemplate ContextMenuTemplate {
            get { return GetValue<DataTemplate>(XRDiagramItemBase.ContextMenuTemplateProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ContextMenuTemplateProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenuTemplate")]
        public MarkupExtension ContextMenuTemplate_Source {
            get { return GetSource_(XRDiagramItemBase.ContextMenuTemplateProperty); }
            set { SetSource(XRDiagramItemBase.ContextMenuTemplateProperty, value); }
        }
        /// <summary>
        /// Typed by the ILayoutProperties interface from the XRDiagram.Layout namespace, so any
        /// implementation can be set. GetValue&lt;ILayoutProperties&gt; hands it back under that
        /// interface type.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "LayoutProperties")]
        public ILayoutProperties LayoutProperties {
            get { return GetValue<ILayoutProperties>(XRDiagramItemBase.LayoutPropertiesProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.LayoutPropertiesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "LayoutProperties")]
        public MarkupExtension LayoutProperties_Source {
            get { return GetSource_(XRDiagramItemBase.LayoutPropertiesProperty); }
            set { SetSource(XRDiagramItemBase.LayoutPropertiesProperty, value); }
        }
        /// <summary>
        /// OnAttachItemCallback, OnDetachItemCallback and OnIsSelectedChangedAction hold
        /// parameterless Action delegates. A style stores the delegate itself through SetValue, and
        /// nothing in this class invokes it.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnAttachItemCallback")]
        public Action OnAttachItemCallback {
            get { return GetValue<Action>(XRDiagramItemBase.OnAttachItemCallbackProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnAttachItemCallbackProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnAttachItemCallback")]
        public MarkupExtension OnAttachItemCallback_Source {
            get { return GetSource_(XRDiagramItemBase.OnAttachItemCallbackProperty); }
            set { SetSource(XRDiagramItemBase.OnAttachItemCallbackProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnDetachItemCallback")]
        public Action OnDetachItemCallback {
            get { return GetValue<Action>(XRDiagramItemBase.OnDetachItemCallbackProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnDetachItemCallbackProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnDetachItemCallback")]
        public MarkupExtension OnDetachItemCallback_Source {
            get { return GetSource_(XRDiagramItemBase.OnDetachItemCallbackProperty); }
            set { SetSource(XRDiagramItemBase.OnDetachItemCallbackProperty, value); }
        }
        /// <summary>
        /// Named as an action rather than a callback, but stored the same way: as an Action keyed
        /// by its own dependency property, with a source twin.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnIsSelectedChangedAction")]
        public Action OnIsSelectedChangedAction {
            get { return GetValue<Action>(XRDiagramItemBase.OnIsSelectedChangedActionProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnIsSelectedChangedActionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnIsSelectedChangedAction")]
        public MarkupExtension OnIsSelectedChangedAction_Source {
            get { return GetSource_(XRDiagramItemBase.OnIsSelectedChangedActionProperty); }
            set { SetSource(XRDiagramItemBase.OnIsSelectedChangedActionProperty, value); }
        }
        /// <summary>
        /// ShowBindingIcon and ShowBorders are plain bool flags with the same value-and-source
        /// pairing as the band flags.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBindingIcon")]
        public bool ShowBindingIcon {
            get { return GetValue<bool>(XRDiagramItemBase.ShowBindingIconProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ShowBindingIconProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBindingIcon")]
        public MarkupExtension ShowBindingIcon_Source {
            get { return GetSource_(XRDiagramItemBase.ShowBindingIconProperty); }
            set { SetSource(XRDiagramItemBase.ShowBindingIconProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBorders")]
        public bool ShowBorders {
            get { return GetValue<bool>(XRDiagramItemBase.ShowBordersProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ShowBordersProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBorders")]
        public MarkupExtension ShowBorders_Source {
            get { return GetSource_(XRDiagramItemBase.ShowBordersProperty); }
            set { SetSource(XRDiagramItemBase.ShowBordersProperty, value); }
        }
    }
}
