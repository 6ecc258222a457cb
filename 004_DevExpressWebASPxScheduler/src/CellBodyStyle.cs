/*
 * Defines scheduler-specific appearance styles that extend the base appearance classes. They
 * mostly re-expose or hide inherited properties for the designer, and write extra size values onto
 * a WebControl when the style is applied. CellBodyStyle and HeaderStyle push Height onto the
 * control after the base assignment, and HeaderStyle also applies Paddings.
 * SchedulerCellAppearanceStyle pins Wrap and hides the spacing and hover options, which
 * HeaderStyle inherits. ResourceImageStyle adds MaxWidth and MaxHeight kept in view state, emits
 * them as CSS max-width and max-height, and carries them through CopyFrom and MergeWith.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.Web.Internal;
namespace DevExpress.Web.ASPxScheduler {
	public class CellBodyStyle : AppearanceStyleBase {
		[
		Description("Gets or sets the cell height."),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Browsable(true), EditorBrowsable(EditorBrowsableState.Always)
		]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		/// <summary>
		/// Runs the base assignment first, so whatever it left in control.Height is then replaced
		/// by this style's Height, and this happens even when Height is Unit.Empty.
		/// </summary>
		public override void AssignToControl(WebControl control, AttributesRange range) {
			base.AssignToControl(control, range);
			control.Height = Height;
		}
	}
	public class SchedulerCellAppearanceStyle : AppearanceStyle {
		[Browsable(false),EditorBrowsable(EditorBrowsableState.Never),DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),AutoFormatDisable]
		public override DefaultBoolean Wrap {
			get { return DefaultBoolean.False; }
			set { }
		}
		[Browsable(false),EditorBrowsable(EditorBrowsableState.Never),DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public override Unit ImageSpacing {
			get { return base.ImageSpacing; }
			set { base.ImageSpacing = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable,
		]
		public override AppearanceSelectedStyle HoverStyle {
			get { return base.HoverStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable]
		public override Unit Spacing {
			get { return base.Spacing; }
			set { base.Spacing = value; }
		}
	}
	public class HeaderStyle : SchedulerCellAppearanceStyle {
		[
		Description("Gets or sets the header height."),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Browsable(true), EditorBrowsable(EditorBrowsableState.Always)
		]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), AutoFormatDisable]
		public override DefaultBoolean Wrap {
			get { return DefaultBoolean.Default;  }
			set { }
		}
		/// <summary>
		/// After the base call, the header's Height replaces the control's height, and its Paddings
		/// are then written onto the control as well.
		/// </summary>
		public override void AssignToControl(WebControl control, AttributesRange range) {
			base.AssignToControl(control, range);
			control.Height = Height;
			Paddings.AssignToControl(control);
		}
	}
	public class ResourceImageStyle : AppearanceStyle {
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Browsable(true), EditorBrowsable(EditorBrowsableState.Always)
		]
		public override Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Visible),
		Browsable(true), EditorBrowsable(EditorBrowsableState.Always)
		]
		public override Unit Width {
			get { return base.Width; }
			set { base.Width = value; }
		}
		[
		DefaultValue(typeof(Unit), ""),
		NotifyParentProperty(true),
		AutoFormatEnable,
		]
		public Unit MaxWidth {
			// Stored in view state under "MaxWidth" with Unit.Empty passed as the default, which
			// is also the value the render, copy and merge code below treat as unset.
			get { return ViewStateUtils.GetUnitProperty(ReadOnlyViewState, "MaxWidth", Unit.Empty); }
			set { ViewStateUtils.SetUnitProperty(ViewState, "MaxWidth", Unit.Empty, value); }
		}
		[
		DefaultValue(typeof(Unit), ""),
		NotifyParentProperty(true),
		AutoFormatEnable,
		]
		public Unit MaxHeight {
			get { return ViewStateUtils.GetUnitProperty(ReadOnlyViewState, "MaxHeight", Unit.Empty); }
			set { ViewStateUtils.SetUnitProperty(ViewState, "MaxHeight", Unit.Empty, value); }
		}
		/// <summary>
		/// Unlike CellBodyStyle, Height and Width are written only when set, so an empty value
		/// leaves whatever the base assignment produced; the max sizes follow as CSS style
		/// attributes.
		/// </summary>
		public override void AssignToControl(WebControl control, AttributesRange range) {
			base.AssignToControl(control, range);
			if (Height != Unit.Empty)
				control.Height = Height;
			if (Width != Unit.Empty)
				control.Width = Width;
			SetMaxWidth(control);
			SetMaxHeight(control);
		}
		protected void SetMaxWidth(WebControl control) {
			if (MaxWidth != Unit.Empty)
				RenderUtils.SetStyleUnitAttribute(control, "max-width", MaxWidth);
		}
		protected void SetMaxHeight(WebControl control) {
			if (MaxHeight != Unit.Empty)
				RenderUtils.SetStyleUnitAttribute(control, "max-height", MaxHeight);
		}
		/// <summary>
		/// Overwrites MaxHeight and MaxWidth only with non-empty values from another
		/// ResourceImageStyle. For example, copying a source with MaxWidth 100px and an empty
		/// MaxHeight sets MaxWidth to 100px and keeps the current MaxHeight. Any other Style type
		/// gets only the base copy.
		/// </summary>
		public override void CopyFrom(System.Web.UI.WebControls.Style style) {
			base.CopyFrom(style);
			ResourceImageStyle resourceImageStyle = style as ResourceImageStyle;
			if (resourceImageStyle == null)
				return;
			if (!resourceImageStyle.MaxHeight.IsEmpty)
				MaxHeight = resourceImageStyle.MaxHeight;
			if (!resourceImageStyle.MaxWidth.IsEmpty)
				MaxWidth = resourceImageStyle.MaxWidth;
		}
		/// <summary>
		/// Fills only gaps: a max size is taken from the other ResourceImageStyle only when this
		/// style's own value is empty and the other's is not, so an existing MaxWidth of 50px
		/// survives a merge with one of 100px.
		/// </summary>
		public override void MergeWith(System.Web.UI.WebControls.Style style) {
			base.MergeWith(style);
			ResourceImageStyle resourceImageStyle = style as ResourceImageStyle;
			if (resourceImageStyle == null)
				return;
			if (MaxHeight.IsEmpty)
				if (!resourceImageStyle.MaxHeight.IsEmpty)
					MaxHeight = resourceImageStyle.MaxHeight;
			if (MaxWidth.IsEmpty)
				if (!resourceImageStyle.MaxWidth.IsEmpty)
					MaxWidth = resourceImageStyle.MaxWidth;
		}
	}
}
