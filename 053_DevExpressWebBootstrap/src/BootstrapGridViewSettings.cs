/*
 * Keeps the base grid settings but hides seven of them from design-time tools. Each one is
 * redeclared with new, and its getter and setter forward unchanged to the base member. Only the
 * attributes differ, so runtime behaviour and stored values are exactly the base ones, and code
 * can still set them. Since none are overrides, the hiding applies only when the member is
 * resolved through this class.
 */
namespace DevExpress.Web.Bootstrap {
	using System.Web.UI;
	using System.ComponentModel;
	using DevExpress.Utils.Localization;
	using DevExpress.Web.Internal;
	using DevExpress.Data;
	using DevExpress.Web;
	using DevExpress.Web.Localization;

	public class BootstrapGridViewSettings : ASPxGridViewSettings {
		public BootstrapGridViewSettings(ASPxGridView grid)
			: base(grid) { }

		/// <summary>
		/// EditorBrowsable(Never) hides the member from IntelliSense, Browsable(false) hides it
		/// from the property grid, and Hidden keeps the designer from serializing it. The same
		/// triple is repeated on every property below.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new AutoFilterCondition AutoFilterCondition {
			// Both accessors delegate to the base, so a value set through a base-typed or a
			// derived-typed reference lands in the same place.
			get { return base.AutoFilterCondition; }
			set { base.AutoFilterCondition = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new bool EnableFilterControlPopupMenuScrolling {
			get { return base.EnableFilterControlPopupMenuScrolling; }
			set { base.EnableFilterControlPopupMenuScrolling = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ScrollBarMode HorizontalScrollBarMode {
			get { return base.HorizontalScrollBarMode; }
			set { base.HorizontalScrollBarMode = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new GridViewStatusBarMode ShowFilterBar {
			get { return base.ShowFilterBar; }
			set { base.ShowFilterBar = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new int VerticalScrollableHeight {
			get { return base.VerticalScrollableHeight; }
			set { base.VerticalScrollableHeight = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new ScrollBarMode VerticalScrollBarMode {
			get { return base.VerticalScrollBarMode; }
			set { base.VerticalScrollBarMode = value; }
		}
		/// <summary>
		/// A base-typed reference still sees the base declaration with its original attributes,
		/// because new hides the member rather than replacing it.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false)]
		public new GridViewVerticalScrollBarStyle VerticalScrollBarStyle {
			get { return base.VerticalScrollBarStyle; }
			set { base.VerticalScrollBarStyle = value; }
		}
	}
}
