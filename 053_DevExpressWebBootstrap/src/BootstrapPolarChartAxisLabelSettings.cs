/*
 * Adds OverlappingBehavior, which defaults to Hide, to the polar chart's axis label settings. It
 * also hides the inherited RotationAngle and StaggeringSpacing from the designer, IntelliSense and
 * designer serialization. Both overrides still pass reads and writes to the base. Assign copies
 * the base settings and also copies OverlappingBehavior when the source is polar.
 */
using System.ComponentModel;
using System.Web.UI;

// ReSharper disable once CheckNamespace
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartAxisLabelSettings : BootstrapChartAxisLabelSettings {
	  internal const PolarChartOverlappingBehavior DefaultPolarOverlappingBehavior = PolarChartOverlappingBehavior.Hide;
	  [AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, DefaultValue(PolarChartOverlappingBehavior.Hide), Description("Decides how to arrange axis labels when there is not enough space to keep all of them.")]
		public PolarChartOverlappingBehavior OverlappingBehavior {
			get { return (PolarChartOverlappingBehavior)GetEnumProperty("OverlappingBehavior", PolarChartOverlappingBehavior.Hide); }
			set { SetEnumProperty("OverlappingBehavior", PolarChartOverlappingBehavior.Hide, value); }
		}
		public BootstrapPolarChartAxisLabelSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		/// <summary>
		/// Only visibility changes here; the stored value and its behaviour stay the base class's.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public override decimal RotationAngle {
			get { return base.RotationAngle; }
			set { base.RotationAngle = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override int StaggeringSpacing {
			get { return base.StaggeringSpacing; }
			set { base.StaggeringSpacing = value; }
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapPolarChartAxisLabelSettings;
			if(src != null) {
				this.OverlappingBehavior = src.OverlappingBehavior;
			}
		}
	}
}
