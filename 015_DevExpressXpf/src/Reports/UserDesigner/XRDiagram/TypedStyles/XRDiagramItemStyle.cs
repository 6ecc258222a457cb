/*
 * Builds a chain of typed styles and trigger extensions for report diagram items, with each class
 * narrowing the target type of its parent. XRDiagramItemStyle adds XRObjectBase on top of the
 * diagram item style it extends. XRObjectDiagramItemStyle only retargets, and
 * XRComponentDiagramItemBaseStyle adds ControlName. The trigger extensions follow the same chain
 * but expose only typed values, without _Source members.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles;
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
	public class XRDiagramItemStyle : DevExpress.Xpf.Diagram.TypedStyles.DiagramItemStyle {
		protected override Type GetTargetType() { return typeof(XRDiagramItem); }
		/// <summary>
		/// XRObjectBase is typed as object, so any value compiles. The getter passes XRDiagramItem
		/// as the owner type.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRDiagramItem), "XRObjectBase")]
		public object XRObjectBase { get { return GetValue<object>(XRDiagramItem.XRObjectBaseProperty, typeof(XRDiagramItem)); } set { SetValue(XRDiagramItem.XRObjectBaseProperty, value); } }
		[DXTypedStyleDescription(typeof(XRDiagramItem), "XRObjectBase")]
		public MarkupExtension XRObjectBase_Source { get { return GetSource_(XRDiagramItem.XRObjectBaseProperty); } set { SetSource(XRDiagramItem.XRObjectBaseProperty, value); } }
	}
	public class XRDiagramItemTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.DiagramItemTriggerExtension {
		[DXTypedStyleDescription(typeof(XRDiagramItem), "XRObjectBase")]
		public object XRObjectBase { get { return GetValue<object>(XRDiagramItem.XRObjectBaseProperty, typeof(XRDiagramItem)); } set { SetValue(XRDiagramItem.XRObjectBaseProperty, value); } }
	}
	/// <summary>
	/// Retargets the style to XRObjectDiagramItem and inherits XRObjectBase unchanged.
	/// </summary>
	public class XRObjectDiagramItemStyle : XRDiagramItemStyle {
		protected override Type GetTargetType() { return typeof(XRObjectDiagramItem); }
	}
	public class XRObjectDiagramItemTriggerExtension : XRDiagramItemTriggerExtension {
	}
	public class XRComponentDiagramItemBaseStyle : XRObjectDiagramItemStyle {
		protected override Type GetTargetType() { return typeof(XRComponentDiagramItemBase); }
		/// <summary>
		/// Category("Design") places ControlName in the Design group of a property grid. The
		/// attribute is repeated on the _Source form so both members appear together.
		/// </summary>
		[DXTypedStyleDescription(typeof(XRComponentDiagramItemBase), "ControlName")]
		[System.ComponentModel.Category("Design")]
		public string ControlName { get { return GetValue<string>(XRComponentDiagramItemBase.ControlNameProperty, typeof(XRComponentDiagramItemBase)); } set { SetValue(XRComponentDiagramItemBase.ControlNameProperty, value); } }
		[DXTypedStyleDescription(typeof(XRComponentDiagramItemBase), "ControlName")]
		[System.ComponentModel.Category("Design")]
		public MarkupExtension ControlName_Source { get { return GetSource_(XRComponentDiagramItemBase.ControlNameProperty); } set { SetSource(XRComponentDiagramItemBase.ControlNameProperty, value); } }
	}
	/// <summary>
	/// Carries ControlName with the same Design category, and inherits XRObjectBase through
	/// XRObjectDiagramItemTriggerExtension.
	/// </summary>
	public class XRComponentDiagramItemBaseTriggerExtension : XRObjectDiagramItemTriggerExtension {
		[DXTypedStyleDescription(typeof(XRComponentDiagramItemBase), "ControlName")]
		[System.ComponentModel.Category("Design")]
		public string ControlName { get { return GetValue<string>(XRComponentDiagramItemBase.ControlNameProperty, typeof(XRComponentDiagramItemBase)); } set { SetValue(XRComponentDiagramItemBase.ControlNameProperty, value); } }
	}
}
