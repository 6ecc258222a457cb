/*
 * Toolbar for the Bootstrap grid that hides the adaptivity and alignment options of the general
 * grid toolbar. It exposes its items as a Bootstrap-typed collection and adds a CssClass string
 * for the toolbar element. CssClass is copied in Assign and raises LayoutChanged only when it
 * actually changes.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapGridViewToolbar : GridToolbar {
		/// <summary>
		/// Hidden from designers, IntelliSense and serialization, but it still reads and writes the
		/// base value.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool EnableAdaptivity {
			get { return base.EnableAdaptivity; }
			set { base.EnableAdaptivity = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public new GridToolbarItemAlign ItemAlign {
			get { return base.ItemAlign; }
			set { base.ItemAlign = value; }
		}
		[
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		MergableProperty(false), NotifyParentProperty(true),
		DescriptionAttribute("Gets the collection of items within the toolbar and provides indexed access to them."),
		]
		public new BootstrapGridViewToolbarItemCollection Items {
			// The cast causes an InvalidCastException if base.Items is not the Bootstrap
			// collection type.
			get { return (BootstrapGridViewToolbarItemCollection)base.Items; }
		}
		/// <summary>
		/// Supplies a Bootstrap root item in place of the general one.
		/// </summary>
		protected override GridToolbarItem CreateRootItem() {
			return new BootstrapGridViewToolbarRootItem(this);
		}
		#region CssClasses	
		[LocalizableAttribute(false), DefaultValue(""), NotifyParentProperty(true), AutoFormatDisable,
		DescriptionAttribute("Gets or sets the name of a CSS class applied to the toolbar element.")]
		public string CssClass {
			get { return GetStringProperty("CssClass", string.Empty); }
			set {
				// Comparing first means assigning the current value neither stores anything nor
				// raises LayoutChanged; the default is the empty string.
				if(CssClass != value) {
					SetStringProperty("CssClass", string.Empty, value);
					LayoutChanged();
				}
			}
		}
		#endregion
		public override void Assign(CollectionItem source) {
			// Base state is copied first; CssClass is copied only from another
			// BootstrapGridViewToolbar, and otherwise keeps its value.
			base.Assign(source);
			if(source is BootstrapGridViewToolbar) {
				BootstrapGridViewToolbar sourceToolbar = (BootstrapGridViewToolbar)source;
				CssClass = sourceToolbar.CssClass;
			}
		}
	}
}
