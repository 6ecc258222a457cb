/*
 * Supplies the Bootstrap grid's display controls for binary images and check boxes, using the
 * grid's batch-editing and adaptivity state to configure check boxes.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using System.Web;
using DevExpress.Web;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapGridViewEditorsFactory : BootstrapEditorsFactory {
		public BootstrapGridViewEditorsFactory(BootstrapGridView grid) {
			GridView = grid;
		}
		protected BootstrapGridView GridView { get; private set; }
		public override ImageDisplayControl CreateBinaryImageDisplayControl(CreateDisplayControlArgs args, BinaryImageEditProperties properties) {
			return new BootstrapBinaryImageDisplayControl(properties, args);
		}
		/// <summary>
		/// Trace: batch editing on with AlwaysShowCheckboxesInCheckColumns true gives hideImages
		/// true, showDisplayImages false and class "gridview-datacell-batchcheck". With batch
		/// editing off and no adaptivity, hideImages is false, showDisplayImages is true and the
		/// class is empty.
		/// </summary>
		public override CheckEditDisplayControl CreateCheckEditDisplayControl(CreateDisplayControlArgs args, CheckBoxProperties properties) {
			bool hideImages = GridView.RenderHelper.AllowBatchEditing || GridView.RenderHelper.HasAdaptivity;
			bool showDisplayImages = !GridView.RenderHelper.AllowBatchEditing || !GridView.SettingsEditing.BatchEditSettings.AlwaysShowCheckboxesInCheckColumns;
			string containerCssClass = GridView.RenderHelper.AllowBatchEditing && GridView.SettingsEditing.BatchEditSettings.AlwaysShowCheckboxesInCheckColumns ? "gridview-datacell-batchcheck" : "";
			return new BootstrapCheckEditDisplayControl(properties, args, hideImages, showDisplayImages, containerCssClass);
		}
	}
}
