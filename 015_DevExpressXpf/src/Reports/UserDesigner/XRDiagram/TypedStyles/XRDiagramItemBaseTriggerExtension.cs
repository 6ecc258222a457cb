/*
 * Gives trigger extensions the same XRDiagramItemBase dependency properties that
 * XRDiagramItemBaseStyle offers, as typed values only. Each getter asks the base GetValue for the
 * value under the property's dependency property, with XRDiagramItemBase as owner type. Each
 * setter hands the dependency property and the value to SetValue. There are no _Source members, so
 * no entry here can take a markup extension in place of its value.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram.Layout;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class XRDiagramItemBaseTriggerExtension : TypedTriggerBaseExtension {
        /// <summary>
        /// The three band members hold only true or false, because they are typed bool, not bool?.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandCollapsed")]
        public bool BandCollapsed {
            get { return GetValue<bool>(XRDiagramItemBase.BandCollapsedProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandCollapsedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandContentVisible")]
        public bool BandContentVisible {
            get { return GetValue<bool>(XRDiagramItemBase.BandContentVisibleProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandContentVisibleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "BandHeaderVisible")]
        public bool BandHeaderVisible {
            get { return GetValue<bool>(XRDiagramItemBase.BandHeaderVisibleProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.BandHeaderVisibleProperty, value); }
        }
        /// <summary>
        /// Holds a specific PopupMenu instance. ContextMenuTemplate below is a separate dependency
        /// property that takes a DataTemplate instead.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenu")]
        public PopupMenu ContextMenu {
            get { return GetValue<PopupMenu>(XRDiagramItemBase.ContextMenuProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ContextMenuProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ContextMenuTemplate")]
        public DataTemplate ContextMenuTemplate {
            get { return GetValue<DataTemplate>(XRDiagramItemBase.ContextMenuTemplateProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ContextMenuTemplateProperty, value); }
        }
        /// <summary>
        /// Accepts any ILayoutProperties implementation, because the member is typed by the
        /// interface.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "LayoutProperties")]
        public ILayoutProperties LayoutProperties {
            get { return GetValue<ILayoutProperties>(XRDiagramItemBase.LayoutPropertiesProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.LayoutPropertiesProperty, value); }
        }
        /// <summary>
        /// The three delegate members store Action values like any other property. This class never
        /// invokes them.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnAttachItemCallback")]
        public Action OnAttachItemCallback {
            get { return GetValue<Action>(XRDiagramItemBase.OnAttachItemCallbackProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnAttachItemCallbackProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnDetachItemCallback")]
        public Action OnDetachItemCallback {
            get { return GetValue<Action>(XRDiagramItemBase.OnDetachItemCallbackProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnDetachItemCallbackProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "OnIsSelectedChangedAction")]
        public Action OnIsSelectedChangedAction {
            get { return GetValue<Action>(XRDiagramItemBase.OnIsSelectedChangedActionProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.OnIsSelectedChangedActionProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBindingIcon")]
        public bool ShowBindingIcon {
            get { return GetValue<bool>(XRDiagramItemBase.ShowBindingIconProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ShowBindingIconProperty, value); }
        }
        /// <summary>
        /// ShowBorders closes the list with the same get-and-set pattern as the other bool members.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramItemBase), "ShowBorders")]
        public bool ShowBorders {
            get { return GetValue<bool>(XRDiagramItemBase.ShowBordersProperty, typeof(XRDiagramItemBase)); }
            set { SetValue(XRDiagramItemBase.ShowBordersProperty, value); }
        }
    }
}
