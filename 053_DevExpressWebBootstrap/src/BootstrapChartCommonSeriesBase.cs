/*
 * Base for chart series items kept in a collection. It stores series options as JSON properties:
 * name, argument and tag fields, label limit, color and CSS class. It also owns a lazily created
 * label-settings object and resolves an owner that supplies the data source view schema. The owner
 * comes from the containing collection when there is one, and otherwise from the constructor.
 * Assign, view-state tracking and JSON collection each handle the label settings or the color
 * alongside the basic properties.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Utils;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapChartCommonSeriesBase : JsonCollectionItem, IDataSourceViewSchemaAccessor {
		/// <summary>
		/// Default data field names used when ArgumentField or TagField is not set.
		/// </summary>
		internal const string DefaultTagField = "tag";
		internal const string DefaultArgumentField = "arg";
		internal const int DefaultMaxLabelCount = 0;

		/// <summary>
		/// Fallback owner passed to the constructor; Owner uses the collection's owner ahead of it.
		/// </summary>
		IDataSourceViewSchemaAccessor dataControl;
		BootstrapChartSeriesLabelSettings labelSettings;

		public BootstrapChartCommonSeriesBase() {
		}
		public BootstrapChartCommonSeriesBase(IDataSourceViewSchemaAccessor owner) : this() {
			this.dataControl = owner;
		}

		#region Properties
		[
		Category("Misc"), AutoFormatEnable, JsonBasicProperty, LocalizableAttribute(false),
		DefaultValue(""), NotifyParentProperty(true),
		Description("Specifies the name that identifies the series.")
		]
		public virtual string Name {
			get { return GetStringProperty("Name", ""); }
			set { SetStringProperty("Name", "", value); }
		}

		[
		Category("Data"), TypeConverter(typeof(DataSourceViewSchemaConverter)), AutoFormatDisable,
		JsonBasicProperty, DefaultValue(DefaultArgumentField), LocalizableAttribute(false), NotifyParentProperty(true),
		Description("Gets or sets the name of a data field providing arguments for series points.")
		]
		public string ArgumentField {
			get { return GetStringProperty("ArgumentField", DefaultArgumentField); }
			set {
				SetStringProperty("ArgumentField", DefaultArgumentField, value);
			}
		}
		[
		Category("Settings"),
		AutoFormatEnable, DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		JsonBasicProperty, Description("Provides access to point label settings."), NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapChartSeriesLabelSettings Label {
			// Created on first access with this series as its owner, so the getter never returns
			// null and Assign can copy into it.
			get {
				if (labelSettings == null)
					labelSettings = new BootstrapChartSeriesLabelSettings(this);
				return labelSettings;
			}
		}

		[
		Category("Layout"), AutoFormatDisable, JsonBasicProperty,
		DefaultValue(DefaultMaxLabelCount), NotifyParentProperty(true),
		Description("Specifies a limit for the number of point labels.")
		]
		public int MaxLabelCount {
			get { return GetIntProperty("MaxLabelCount", DefaultMaxLabelCount); }
			// The value goes through CommonUtils.CheckNegativeValue before it is stored; 0 is the
			// default.
			set {
				CommonUtils.CheckNegativeValue(value, "MaxLabelCount");
				SetIntProperty("MaxLabelCount", DefaultMaxLabelCount, value);
			}
		}

		[
		Category("Data"), TypeConverter(typeof(DataSourceViewSchemaConverter)), AutoFormatDisable,
		JsonBasicProperty, DefaultValue(DefaultTagField), LocalizableAttribute(false), NotifyParentProperty(true),
		Description("Specifies which data source field provides auxiliary data for series points.")
		]
		public string TagField {
			get { return GetStringProperty("TagField", DefaultTagField); }
			set { SetStringProperty("TagField", DefaultTagField, value); }
		}

		[
		Category("Apearance"), AutoFormatDisable,
		TypeConverter(typeof(WebColorConverter)), DefaultValue(typeof(Color), ""),
		JsonBasicProperty, NotifyParentProperty(true), Description("Specifies the series color."), LocalizableAttribute(false)
		]
		public Color Color {
			get { return (Color)GetObjectProperty("Color", Color.Empty); }
			set {
				SetObjectProperty("Color", Color.Empty, value);
			}
		}

		[
		Category("Appearance"), AutoFormatEnable, JsonBasicProperty, LocalizableAttribute(false),
		DefaultValue(""), NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to the series element.")
		]
		public virtual string CssClass {
			get { return GetStringProperty("CssClass", ""); }
			set { SetStringProperty("CssClass", "", value); }
		}
		#endregion
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public IDataSourceViewSchemaAccessor Owner {
			// Resolution order is the owning collection's Owner cast to
			// IDataSourceViewSchemaAccessor, then the accessor passed to the constructor, then
			// null.
			get {
				if (Collection != null && Collection.Owner != null)
					return (IDataSourceViewSchemaAccessor)Collection.Owner;
				else if (dataControl != null)
						return dataControl;
				return null;
			}
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartCommonSeriesBase src = source as BootstrapChartCommonSeriesBase;
			if (src != null) {
				this.Name = src.Name;
				this.ArgumentField = src.ArgumentField;
				// Copies into this series' own label object instead of taking the source's
				// instance.
				this.Label.Assign(src.Label);
				this.MaxLabelCount = src.MaxLabelCount;
				this.TagField = src.TagField;
				this.CssClass = src.CssClass;
				this.Color = src.Color;
			}
		}
		/// <summary>
		/// Adds Label to the base state-managed objects so its view state is saved and restored
		/// together with the series.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Label });
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Color is also written through the color-specific helper under the "color" key, with
			// an empty string as its default.
			jsonPropertiesInfo.Add(BootstrapWebClientUIWidget.CreateJsonPropertyInfoForColor("color", this.Color, string.Empty));
		}
		#region IDataSourceViewSchemaAccessor	Members
		/// <summary>
		/// Both accessors forward to the schema of the resolved Owner.
		/// </summary>
		object IDataSourceViewSchemaAccessor.DataSourceViewSchema {
			get {
				return Owner.DataSourceViewSchema;
			}
			set {
				Owner.DataSourceViewSchema = value;
			}
		}
		#endregion
	}
}
