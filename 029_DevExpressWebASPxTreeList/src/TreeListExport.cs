/*
 * Holds the page setup used when exporting: PageSettings keeps the landscape flag, paper kind and
 * paper name as keyed state properties, and owns a PageMargins object that it creates on first
 * use. PageMargins stores four margins in hundredths of an inch, clamps negative values to zero,
 * and converts them into a System.Drawing.Printing.Margins for printing. The Assign methods copy
 * one instance into another field by field. PageSettings.Assign fills its existing margins object
 * rather than replacing it. GetStateManagedObjects adds the margins to the parent's state list so
 * both are tracked together.
 */
namespace DevExpress.Web.ASPxTreeList {
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Security.Permissions;
	using DevExpress.Data;
	using DevExpress.Utils;
	using DevExpress.Utils.Menu;
	using DevExpress.Data.Browsing;
	using DevExpress.Data.Utils;
	using DevExpress.Web;
	using DevExpress.Web.Internal;
	using DevExpress.XtraPrinting;
	using System.Drawing.Printing;

	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class PageSettings : StateManager {
		PageMargins margins;

		public PageSettings() {
			// The field starts null; the Margins getter creates the object on first read, so
			// callers never see null.
			this.margins = null;
		}
		[DefaultValue(false), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets whether data is exported to PDF in Landscape.")]
		public bool Landscape {
			// Each property is read and written under the same key with the same default, here
			// false.
			get { return GetBoolProperty("Landscape", false); }
			set { SetBoolProperty("Landscape", false, value); }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty),
		DescriptionAttribute("Gets the margins of a print page.")]
		public PageMargins Margins {
			get {
				if(margins == null)
					margins = new PageMargins();
				return margins;
			}
		}
		[DefaultValue(PaperKind.Letter), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the type of paper for the exported report.")]
		public PaperKind PaperKind {
			get { return (PaperKind)GetObjectProperty("PaperKind", PaperKind.Letter); }
			set { SetObjectProperty("PaperKind", PaperKind.Letter, value); }
		}
		[DefaultValue(""), Localizable(false), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the name of the custom paper which is used for export purposes.")]
		public string PaperName {
			get { return GetStringProperty("PaperName", ""); }
			set { SetStringProperty("PaperName", "", value); }
		}
		/// <summary>
		/// This reads the Margins property rather than the field, so the margins object is created
		/// if needed and is always included in the merged state list.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Margins });
		}
		/// <summary>
		/// A null source leaves every value unchanged; margins are copied into the existing object,
		/// so references to it stay valid.
		/// </summary>
		protected internal void Assign(PageSettings source) {
			PageSettings settings = source as PageSettings;
			if(settings != null) {
				Landscape = settings.Landscape;
				Margins.Assign(settings.Margins);
				PaperKind = settings.PaperKind;
				PaperName = settings.PaperName;
			}
		}
	}

	[TypeConverter(typeof(ExpandableObjectConverter))]
	public class PageMargins : StateManager {
		[DefaultValue(100), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the left margin, in hundredths of an inch.")]
		public int Left {
			get { return GetIntProperty("Left", 100); }
			set {
				// Negative input is stored as 0, e.g. setting -20 keeps 0; the default 100 is one
				// inch.
				if(value < 0) value = 0;
				SetIntProperty("Left", 100, value);
			}
		}
		[DefaultValue(100), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the right margin, in hundredths of an inch.")]
		public int Right {
			get { return GetIntProperty("Right", 100); }
			set {
				if(value < 0) value = 0;
				SetIntProperty("Right", 100, value);
			}
		}
		[DefaultValue(100), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the top margin, in hundredths of an inch.")]
		public int Top {
			get { return GetIntProperty("Top", 100); }
			set {
				if(value < 0) value = 0;
				SetIntProperty("Top", 100, value);
			}
		}
		[DefaultValue(100), NotifyParentProperty(true),
		DescriptionAttribute("Gets or sets the bottom margin, in hundredths of an inch.")]
		public int Bottom {
			get { return GetIntProperty("Bottom", 100); }
			set {
				if(value < 0) value = 0;
				SetIntProperty("Bottom", 100, value);
			}
		}
		/// <summary>
		/// A new Margins object is built on each call with the values passed through unchanged,
		/// e.g. the defaults give 100 on every side.
		/// </summary>
		protected internal System.Drawing.Printing.Margins ToPrintingMargins() {
			return new System.Drawing.Printing.Margins() { Top = this.Top, Bottom = this.Bottom, Left = this.Left, Right = this.Right };
		}
		/// <summary>
		/// A null source is ignored; each value goes through its setter, so the zero clamp still
		/// applies.
		/// </summary>
		protected internal void Assign(PageMargins source) {
			PageMargins margins = source as PageMargins;
			if(margins != null) {
				Left = margins.Left;
				Right = margins.Right;
				Top = margins.Top;
				Bottom = margins.Bottom;
			}
		}
	}
}
