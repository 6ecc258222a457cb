/*
 * Typed styles and trigger extensions for RichEditCommentControl, for
 * RichEditDocumentSourceProvider and for the format-specific provider types. Each style fixes its
 * target through GetTargetType. Its typed accessors call GetValue with the dependency property and
 * the owner type, and SetValue with the value. The _Source members carry a MarkupExtension for the
 * same property through GetSource_ and SetSource. The per-format styles only retarget
 * RichEditDocumentSourceProviderStyle, and their trigger extensions are empty subclasses, so
 * Source and the trigger's DocumentSource are inherited unchanged.
 */
namespace DevExpress.Xpf.RichEdit.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows;
	using System.Windows.Controls;
	using DevExpress.Xpf.Core;
	using DevExpress.Xpf.Core.TypedStyles;
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.RichEdit;

    /// <summary>
    /// Derives from UserControlStyle and adds four RichEditCommentControl properties, each with a
    /// typed member and a _Source member.
    /// </summary>
    public class RichEditCommentControlStyle : System.Windows.Controls.TypedStyles.UserControlStyle {
        /// <summary>
        /// Targets RichEditCommentControl, and every accessor below also passes that type as owner
        /// to GetValue.
        /// </summary>
        protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.RichEditCommentControl); }

        /// <summary>
        /// Hidden from designers and IntelliSense. A plain value here has to be a
        /// DockLayoutManager; a binding or other markup extension goes through
        /// DockLayoutManager_Source instead.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "DockLayoutManager")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.Docking.DockLayoutManager DockLayoutManager { get { return GetValue<DevExpress.Xpf.Docking.DockLayoutManager>(RichEditCommentControl.DockLayoutManagerProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.DockLayoutManagerProperty, value); } }

        /// <summary>
        /// Reads and writes the same DockLayoutManagerProperty key as the typed member above,
        /// through GetSource_ and SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "DockLayoutManager")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension DockLayoutManager_Source { get { return GetSource_(RichEditCommentControl.DockLayoutManagerProperty); } set { SetSource(RichEditCommentControl.DockLayoutManagerProperty, value); } }

        /// <summary>
        /// Same pattern for LayoutPanelProperty: the typed value goes here and the markup extension
        /// goes in LayoutPanel_Source.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "LayoutPanel")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.Docking.LayoutPanel LayoutPanel { get { return GetValue<DevExpress.Xpf.Docking.LayoutPanel>(RichEditCommentControl.LayoutPanelProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.LayoutPanelProperty, value); } }

        /// <summary>
        /// Shares LayoutPanelProperty with the typed LayoutPanel member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "LayoutPanel")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension LayoutPanel_Source { get { return GetSource_(RichEditCommentControl.LayoutPanelProperty); } set { SetSource(RichEditCommentControl.LayoutPanelProperty, value); } }

        /// <summary>
        /// Typed as RichEditControl and read through
        /// RichEditCommentControl.RichEditControlProperty, with RichEditCommentControl as owner.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "RichEditControl")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.RichEdit.RichEditControl RichEditControl { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditControl>(RichEditCommentControl.RichEditControlProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.RichEditControlProperty, value); } }

        /// <summary>
        /// Markup-extension form of RichEditControl, stored against the same
        /// RichEditControlProperty key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "RichEditControl")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension RichEditControl_Source { get { return GetSource_(RichEditCommentControl.RichEditControlProperty); } set { SetSource(RichEditCommentControl.RichEditControlProperty, value); } }

        /// <summary>
        /// Unlike the three reference properties, ShowBorder and its _Source carry no Browsable or
        /// EditorBrowsable attributes, so both stay visible in property grids and IntelliSense.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "ShowBorder")]
        public bool ShowBorder { get { return GetValue<bool>(RichEditCommentControl.ShowBorderProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.ShowBorderProperty, value); } }

        /// <summary>
        /// Shares ShowBorderProperty with the bool member, so a binding set here and a plain value
        /// set above target one setting.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "ShowBorder")]
        public System.Windows.Markup.MarkupExtension ShowBorder_Source { get { return GetSource_(RichEditCommentControl.ShowBorderProperty); } set { SetSource(RichEditCommentControl.ShowBorderProperty, value); } }
    }
    
	/// <summary>
	/// Trigger counterpart of RichEditCommentControlStyle. It has the same four properties,
	/// forwarded the same way, with no _Source members.
	/// </summary>
	public class RichEditCommentControlTriggerExtension : System.Windows.Controls.TypedStyles.UserControlTriggerExtension {

        /// <summary>
        /// Same hiding attributes and property key as the style's DockLayoutManager member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "DockLayoutManager")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.Docking.DockLayoutManager DockLayoutManager { get { return GetValue<DevExpress.Xpf.Docking.DockLayoutManager>(RichEditCommentControl.DockLayoutManagerProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.DockLayoutManagerProperty, value); } }

        /// <summary>
        /// Same key and attributes as the style's LayoutPanel member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "LayoutPanel")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.Docking.LayoutPanel LayoutPanel { get { return GetValue<DevExpress.Xpf.Docking.LayoutPanel>(RichEditCommentControl.LayoutPanelProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.LayoutPanelProperty, value); } }

        /// <summary>
        /// Forwards to RichEditControlProperty exactly as the style's member does.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "RichEditControl")]
        [Browsable(false)]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DevExpress.Xpf.RichEdit.RichEditControl RichEditControl { get { return GetValue<DevExpress.Xpf.RichEdit.RichEditControl>(RichEditCommentControl.RichEditControlProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.RichEditControlProperty, value); } }

        /// <summary>
        /// ShowBorder is again the only member left visible to designers.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(RichEditCommentControl), "ShowBorder")]
        public bool ShowBorder { get { return GetValue<bool>(RichEditCommentControl.ShowBorderProperty, typeof(RichEditCommentControl)); } set { SetValue(RichEditCommentControl.ShowBorderProperty, value); } }
    }
    
	/// <summary>
	/// Base style for the document source providers. It derives from DXDesignTimeControlStyle and
	/// is subclassed below once per format, and each subclass changes only the target type.
	/// </summary>
	public class RichEditDocumentSourceProviderStyle : DXDesignTimeControlStyle {
		/// <summary>
		/// Returns the base provider type; each per-format subclass overrides it.
		/// </summary>
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider); }
        /// <summary>
        /// Typed as Object, so the setter accepts any value; no conversion or check is done here
        /// before SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider), "Source")]
        public Object Source { get { return GetValue<Object>(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty, typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider)); } set { SetValue(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty, value); } }

		/// <summary>
		/// Markup-extension form of Source, such as a binding, stored against the same
		/// SourceProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider), "Source")]
		public System.Windows.Markup.MarkupExtension Source_Source { get { return GetSource_(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty); } set { SetSource(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty, value); } }
	}
    /// <summary>
    /// Trigger base for every per-format trigger extension below. It exposes DocumentSource as well
    /// as Source, and the style has no DocumentSource member.
    /// </summary>
    public class RichEditDocumentSourceProviderTriggerExtension : DXDesignTimeControlTriggerExtension {
        /// <summary>
        /// Same SourceProperty key and owner type as the style's Source member.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider), "Source")]
        public Object Source { get { return GetValue<Object>(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty, typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider)); } set { SetValue(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.SourceProperty, value); } }
		/// <summary>
		/// Typed as RichEditDocumentSource and read through
		/// RichEditDocumentSourceProvider.DocumentSourceProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider), "DocumentSource")]
        public RichEditDocumentSource DocumentSource { get { return GetValue<RichEditDocumentSource>(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.DocumentSourceProperty, typeof(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider)); } set { SetValue(DevExpress.Xpf.RichEdit.RichEditDocumentSourceProvider.DocumentSourceProperty, value); } }
    }

	/// <summary>
	/// Retargets the inherited Source accessors to DocRichEditDocumentSourceProvider. The accessors
	/// still pass RichEditDocumentSourceProvider as owner type to GetValue.
	/// </summary>
	public class DocRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.DocRichEditDocumentSourceProvider); }
	}

	/// <summary>
	/// Empty; Source and DocumentSource come from RichEditDocumentSourceProviderTriggerExtension.
	/// </summary>
	public class DocRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Only retargets the inherited accessors, here to EPubRichEditDocumentSourceProvider.
	/// </summary>
	public class EPubRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.EPubRichEditDocumentSourceProvider); }
	}

	/// <summary>
	/// Empty; inherits Source and DocumentSource.
	/// </summary>
	public class EPubRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to HtmlRichEditDocumentSourceProvider; Source and Source_Source are inherited.
	/// </summary>
	public class HtmlRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.HtmlRichEditDocumentSourceProvider); }
	}

	public class HtmlRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to MhtRichEditDocumentSourceProvider; Source and Source_Source are inherited.
	/// </summary>
	public class MhtRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.MhtRichEditDocumentSourceProvider); }
	}

	public class MhtRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to OpenDocumentRichEditDocumentSourceProvider; Source and Source_Source are
	/// inherited.
	/// </summary>
	public class OpenDocumentRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.OpenDocumentRichEditDocumentSourceProvider); }
	}

	public class OpenDocumentRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to OpenXmlRichEditDocumentSourceProvider; Source and Source_Source are inherited.
	/// </summary>
	public class OpenXmlRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.OpenXmlRichEditDocumentSourceProvider); }
	}

	public class OpenXmlRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to PlainTextRichEditDocumentSourceProvider; Source and Source_Source are
	/// inherited.
	/// </summary>
	public class PlainTextRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.PlainTextRichEditDocumentSourceProvider); }
	}

	public class PlainTextRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to RtfRichEditDocumentSourceProvider; Source and Source_Source are inherited.
	/// </summary>
	public class RtfRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.RtfRichEditDocumentSourceProvider); }
	}

	public class RtfRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}

	/// <summary>
	/// Retargets to WordMLRichEditDocumentSourceProvider; Source and Source_Source are inherited.
	/// </summary>
	public class WordMLRichEditDocumentSourceProviderStyle : RichEditDocumentSourceProviderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.RichEdit.WordMLRichEditDocumentSourceProvider); }
	}

	/// <summary>
	/// Empty like the other per-format trigger extensions, so it adds nothing to the inherited
	/// Source and DocumentSource.
	/// </summary>
	public class WordMLRichEditDocumentSourceProviderTriggerExtension : RichEditDocumentSourceProviderTriggerExtension {
	}
}
