/*
 * Appearance style classes for tree-list parts: indents, tree lines, nodes, footers, filter rows,
 * headers, cells, alternating nodes and the pager panel. Most members only re-expose a base
 * property under new designer attributes, forwarding get and set unchanged, so the behaviour is
 * the base's. Hidden properties stay usable from code but drop out of the property grid and
 * IntelliSense. The alternating node style adds its own state: an Enabled flag kept in ViewState
 * that notifies an optional owner on change and takes part in IsEmpty and CopyFrom.
 */
using System.ComponentModel;
using System.Web.UI.WebControls;
using System.Web.UI;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.Data.Filtering;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList {
	/// <summary>
	/// Shared base for indent and tree-line styles; it hides borders, font, colour, alignment and
	/// wrap from designers while leaving the base values in place.
	/// </summary>
	public abstract class TreeListIndentStyleBase : AppearanceStyleBase {
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
		/// <summary>
		/// Declared with new and only a getter, so through this type Font and ForeColor cannot be
		/// assigned; a base-typed reference still reaches the base setter.
		/// </summary>
		[Browsable(false), AutoFormatDisable, EditorBrowsable(EditorBrowsableState.Never)]
		public new FontInfo Font { get { return base.Font; } }
		[AutoFormatDisable, Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public new Color ForeColor { get { return base.ForeColor; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override HorizontalAlign HorizontalAlign { get { return base.HorizontalAlign; } set { base.HorizontalAlign = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override VerticalAlign VerticalAlign { get { return base.VerticalAlign; } set { base.VerticalAlign = value; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override DefaultBoolean Wrap { get { return base.Wrap; } set { base.Wrap = value; } }
	}
	public class TreeListTreeLineStyle : TreeListIndentStyleBase {
		public TreeListTreeLineStyle() : base() { }
	}
	public class TreeListIndentStyle : TreeListIndentStyleBase {
		/// <summary>
		/// Re-declared as virtual new so Paddings shows in designers and persists as a nested tag
		/// in markup, whose changes are reported to the parent property.
		/// </summary>
		[NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the padding settings of node indents."),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public virtual new Paddings Paddings {
			get { return base.Paddings; }
		}
	}
	/// <summary>
	/// Node style hides the four border sides and the border wrapper from designers; footer,
	/// filter-row and alternating node styles inherit this.
	/// </summary>
	public class TreeListNodeStyle : AppearanceStyleBase {
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border { get { return base.Border; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderBottom { get { return base.BorderBottom; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderLeft { get { return base.BorderLeft; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
		public override Border BorderRight { get { return base.BorderRight; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop { get { return base.BorderTop; } }
	}
	public class TreeListFooterStyle : TreeListNodeStyle {
		public TreeListFooterStyle() : base() { }
	}
	public class TreeListFilterRowStyle : TreeListNodeStyle {
		public TreeListFilterRowStyle() : base() { }
	}
	public class TreeListHeaderStyle : AppearanceStyleBase {
		protected internal const string MSTouchDraggableMarkerCssClassName = "dxtlHDR_MSDraggable";
		[NotifyParentProperty(true), AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		DescriptionAttribute("Gets the padding settings of column headers."),
		PersistenceMode(PersistenceMode.InnerProperty)]
		public new Paddings Paddings { get { return base.Paddings; } }
		/// <summary>
		/// Alias of ImageSpacing: writing either property changes both, and the empty Unit default
		/// means no spacing is persisted unless set.
		/// </summary>
		[AutoFormatEnable, NotifyParentProperty(true), DescriptionAttribute("Gets or sets the distance between a sort glyph and text within a column header."),
		DefaultValue(typeof(Unit), "")]
		public Unit SortImageSpacing { get { return ImageSpacing; } set { ImageSpacing = value; } }
	}
	/// <summary>
	/// Cell style hides ImageSpacing, Spacing and HoverStyle from designers and marks them Hidden
	/// for serialization, so they are not written to markup even when set.
	/// </summary>
	public class TreeListCellStyle : AppearanceStyle {
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit ImageSpacing {
			get {
				return base.ImageSpacing;
			}
			set {
				base.ImageSpacing = value;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override Unit Spacing {
			get {
				return base.Spacing;
			}
			set {
				base.Spacing = value;
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override AppearanceSelectedStyle HoverStyle {
			get {
				return base.HoverStyle;
			}
		}
	}
	public class TreeListAlternatingNodeStyle : TreeListNodeStyle {
		/// <summary>
		/// May be null when created through the parameterless constructor; then changes to Enabled
		/// notify nobody.
		/// </summary>
		IPropertiesOwner owner;
		public TreeListAlternatingNodeStyle()
			: this(null) {
		}
		public TreeListAlternatingNodeStyle(IPropertiesOwner owner)
			: base() {
			this.owner = owner;
		}
		protected IPropertiesOwner Owner { get { return owner; } }
		[NotifyParentProperty(true), AutoFormatEnable, DefaultValue(DefaultBoolean.Default), DescriptionAttribute("Gets or sets whether the style settings used to paint alternating nodes are enabled.")]
		public DefaultBoolean Enabled {
			// Reads the "Enabled" ViewState entry, giving DefaultBoolean.Default when nothing has
			// been stored.
			get { return (DefaultBoolean)ViewStateUtils.GetEnumProperty(ViewState, "Enabled", DefaultBoolean.Default); }
			set {
				ViewStateUtils.SetEnumProperty(ViewState, "Enabled", DefaultBoolean.Default, value);
				// Notifies the owner only after the new value is stored, so a handler reading
				// Enabled sees it; the null check covers owner-less instances.
				if(Owner != null)
					Owner.Changed(null);
			}
		}
		[DescriptionAttribute("This member supports the .NET Framework infrastructure and cannot be used directly from your code.")]
		public override bool IsEmpty {
			get {
				// A style counts as empty only when the base has no settings and Enabled is
				// Default; e.g. setting only Enabled = True makes IsEmpty false, so that lone
				// setting is not treated as absent.
				return base.IsEmpty && Enabled == DefaultBoolean.Default;
			}
		}
		/// <summary>
		/// Copies base settings first, then Enabled only when the source is also an alternating
		/// node style; any other Style leaves Enabled as it was.
		/// </summary>
		public override void CopyFrom(Style style) {
			base.CopyFrom(style);
			TreeListAlternatingNodeStyle from = style as TreeListAlternatingNodeStyle;
			if(from == null) return;
			// Goes through the property setter, so copying also raises Owner.Changed when an owner
			// is present.
			Enabled = from.Enabled;
		}
	}
	/// <summary>
	/// Pager panel style re-exposes Spacing and Paddings for designers, where Spacing is the gap
	/// between pager and content, and hides VerticalAlign and Wrap from designers and
	/// serialization.
	/// </summary>
	public class TreeListPagerPanelStyle : AppearanceStyleBase {
		[AutoFormatEnable, DescriptionAttribute("Gets or sets the vertical spacing between the Pager and the ASPxTreeList's contents."),
		DefaultValue(typeof(Unit), ""), NotifyParentProperty(true)]
		public new Unit Spacing { get { return base.Spacing; } set { base.Spacing = value; } }
		[AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true),
		DescriptionAttribute("Gets the pager's padding settings."), PersistenceMode(PersistenceMode.InnerProperty)]
		public new Paddings Paddings { get { return base.Paddings; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override VerticalAlign VerticalAlign { get { return base.VerticalAlign; } set { base.VerticalAlign = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DefaultBoolean Wrap { get { return base.Wrap; } set { base.Wrap = value; } }
	}
}
