/*
 * Supplies the caption, description and gallery image path for a designer command, and hands the
 * chart model to AddPaneCommandBase together with Orientation.Vertical; this class defines no
 * other behavior.
 */
using System.Text;
using DevExpress.Charts.Designer;
using DevExpress.Utils;
using System.Windows.Controls;

namespace DevExpress.Charts.Designer.Native {
	public class AddPaneVerticalCommand : AddPaneCommandBase {
		public override string Caption {
			get { return caption; }
		}
		public override string ImageName {
			get { return imageName; }
		}
		public override string Description {
			get { return description; }
		}
		string caption = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddPaneVertical);
		string imageName = "GalleryItemImages/AddPane/Vertical";
		string description = ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.Default_Elements_AddPaneVerticalDescription);
		/// <summary>
		/// Orientation.Vertical is the only thing that separates this command from its horizontal
		/// counterpart.
		/// </summary>
		public AddPaneVerticalCommand(WpfChartModel chartModel)
			: base(chartModel, Orientation.Vertical) {
		}
	}
}
