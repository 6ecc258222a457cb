/*
 * Supplies the caption, description and gallery image path for a designer command, and hands the
 * chart model to AddPaneCommandBase together with Orientation.Horizontal; this class adds no
 * behavior of its own.
 */
using System.Text;
using DevExpress.Charts.Designer;
using DevExpress.Utils;
using System.Windows.Controls;


namespace DevExpress.Charts.Designer.Native {
	public class AddPaneHorizontalCommand : AddPaneCommandBase {
		public override string Caption {
			get { return caption; }
		}
		public override string ImageName {
			get { return imageName; }
		}
		public override string Description {
			get { return description; }
		}
		/// <summary>
		/// The localizer is called once per instance, during construction, and the getters above
		/// return these stored strings.
		/// </summary>
		string caption = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddPaneHorizontal);
		string imageName = "GalleryItemImages/AddPane/Horizontal";
		string description = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddPaneHorizontalDescription);
		public AddPaneHorizontalCommand(WpfChartModel chartModel)
			: base(chartModel, Orientation.Horizontal) {
		}
	}
}
