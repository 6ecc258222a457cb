/*
 * Typed style and trigger for NativeImage. The style retargets the inherited Control style to
 * NativeImage, and both classes add its Renderer property, typed as INativeImageRenderer and
 * forwarded to GetValue and SetValue with NativeImage as the owner.
 */
using System;
using DevExpress.Utils.Design;
using DevExpress.Xpf.Editors;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class NativeImageStyle : ControlStyle {
		protected override Type GetTargetType() { return typeof(NativeImage); }
		[DXTypedStyleDescription(typeof(NativeImage), "Renderer")]
		public INativeImageRenderer Renderer { get { return GetValue<INativeImageRenderer>(NativeImage.RendererProperty, typeof(NativeImage)); } set { SetValue(NativeImage.RendererProperty, value); } }
		/// <summary>
		/// Lets a markup extension supply the renderer instead of an instance. The trigger
		/// extension below has only the typed Renderer.
		/// </summary>
		[DXTypedStyleDescription(typeof(NativeImage), "Renderer")]
		public MarkupExtension Renderer_Source { get { return GetSource_(NativeImage.RendererProperty); } set { SetSource(NativeImage.RendererProperty, value); } }
	}
	public class NativeImageTriggerExtension : ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(NativeImage), "Renderer")]
		public INativeImageRenderer Renderer { get { return GetValue<INativeImageRenderer>(NativeImage.RendererProperty, typeof(NativeImage)); } set { SetValue(NativeImage.RendererProperty, value); } }
	}
}
