/*
 * Defines the label settings for a chart constant line: position, vertical and horizontal
 * alignment, visibility and font. Each value is held in the properties' state with a default, and
 * the derived class adds a Text property. The font object is created on first use and merged into
 * the state-managed objects. Each class's Assign copies its own values after the base copy, so the
 * derived class ends up copying everything, including the text.
 */
using System.Web;
using System.Web.UI;
using System.ComponentModel;
using System.Web.UI.WebControls;
using System.Drawing;
using DevExpress.Web.Internal;
using DevExpress.Utils;
using System.Drawing.Design;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Defaults: Position NotSet, VerticalAlignment Top, HorizontalAlignment Right and Visible
	/// true.
	/// </summary>
	public class BootstrapChartConstantLineLabelCommonSettings : JsonProperties {
		internal const RelativePosition PositionDefaultValue = RelativePosition.NotSet;
		[JsonBasicProperty]
		[DefaultValue(PositionDefaultValue), AutoFormatDisable, Description(""), NotifyParentProperty(true)]
		public RelativePosition Position {
			get { return GetEnumProperty("Position", PositionDefaultValue); }
			set {
				SetEnumProperty("Position", PositionDefaultValue, value);
			}
		}
		internal const ConstantiLineVerticalAlignment VerticalAlignmentDefaultValue = ConstantiLineVerticalAlignment.Top;
		[JsonBasicProperty]
		[DefaultValue(VerticalAlignmentDefaultValue), AutoFormatDisable, Description(""), NotifyParentProperty(true)]
		public ConstantiLineVerticalAlignment VerticalAlignment {
			get { return GetEnumProperty("VerticalAlignment", VerticalAlignmentDefaultValue); }
			set {
				SetEnumProperty("VerticalAlignment", VerticalAlignmentDefaultValue, value);
			}
		}
		internal const ConstantiLineHorizontalAlignment HorizontalAlignmentDefaultValue = ConstantiLineHorizontalAlignment.Right;
		[JsonBasicProperty]
		[DefaultValue(HorizontalAlignmentDefaultValue), AutoFormatDisable, Description(""), NotifyParentProperty(true)]
		public ConstantiLineHorizontalAlignment HorizontalAlignment {
			get { return GetEnumProperty("HorizontalAlignment", HorizontalAlignmentDefaultValue); }
			set {
				SetEnumProperty("HorizontalAlignment", HorizontalAlignmentDefaultValue, value);
			}
		}
		[JsonBasicProperty, AutoFormatDisable, DefaultValue(true), Description(""), NotifyParentProperty(true)]
		public bool Visible
		{
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}
		[JsonBasicProperty, AutoFormatEnable, Description(""), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), NotifyParentProperty(true), PersistenceMode(PersistenceMode.InnerProperty)]
		public BootstrapUIWidgetFont Font {
			// Created lazily. Both Assign and GetStateManagedObjects read this property, so either
			// call creates the font.
			get {
				if(font == null)
					font = new BootstrapUIWidgetFont();
				return font; 
			}
		}
		BootstrapUIWidgetFont font;
		/// <summary>
		/// The font is copied into the existing font object rather than replaced, so references
		/// already held to it still see the new values.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartConstantLineLabelCommonSettings siteSettings = source as BootstrapChartConstantLineLabelCommonSettings;
			if(siteSettings != null) {
				Visible = siteSettings.Visible;
				Font.Assign(siteSettings.Font);
				VerticalAlignment = siteSettings.VerticalAlignment;
				HorizontalAlignment = siteSettings.HorizontalAlignment;
				Position = siteSettings.Position;
			}
		}
		/// <summary>
		/// Merging the font lets its state be tracked along with the label's own values.
		/// </summary>
		protected override System.Web.UI.IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Font);
		}
	}
	/// <summary>
	/// Adds label text, with an empty default, on top of the common settings.
	/// </summary>
	public class BootstrapChartConstantLineLabelSettings : BootstrapChartConstantLineLabelCommonSettings {
		[JsonBasicProperty]
		[ LocalizableAttribute(false),
AutoFormatDisable,
DefaultValue(""),
Description(""),
NotifyParentProperty(true)
		]
		public string Text
		{
			get { return GetStringProperty("Text", ""); }
			set { SetStringProperty("Text", "", value); }
		}
		/// <summary>
		/// The base Assign copies the common values. Text is copied only when the source is also
		/// this derived type.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			BootstrapChartConstantLineLabelSettings siteSettings = source as BootstrapChartConstantLineLabelSettings;
			if(siteSettings != null) {
				Text = siteSettings.Text;
			}
		}
	}
}
