/*
 * Typed style for DragCursorControl, built on psvControlStyle. It exposes CursorType both as a
 * DragCursorType value and, through CursorType_Source, as a markup extension. Both accessors
 * target DragCursorControl.CursorTypeProperty.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	public class DragCursorControlStyle : DevExpress.Xpf.Docking.VisualElements.TypedStyles.psvControlStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.DragCursorControl); }
		#region CursorType
        /// <summary>
        /// Typed as the DragCursorType enum, so the compiler accepts only that type here. Values
        /// that come from a binding or resource go through CursorType_Source.
        /// </summary>
        [
        DXTypedStyleDescription(typeof(DragCursorControl), "CursorType"),
        ]
        public DevExpress.Xpf.Docking.VisualElements.DragCursorType CursorType {
            get {
                return GetValue<DevExpress.Xpf.Docking.VisualElements.DragCursorType>(DragCursorControl.CursorTypeProperty, typeof(DragCursorControl));
            }
            set {
                SetValue(DragCursorControl.CursorTypeProperty, value);
            }
        }
        #region CursorType_Source
        [
        DXTypedStyleDescription(typeof(DragCursorControl), "CursorType"),
        ]
        public MarkupExtension CursorType_Source { get { return GetSource_(DragCursorControl.CursorTypeProperty); } set { SetSource(DragCursorControl.CursorTypeProperty, value); } }
        #endregion
		#endregion
	}
}
