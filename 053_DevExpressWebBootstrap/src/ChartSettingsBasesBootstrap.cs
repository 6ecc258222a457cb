/*
 * Declares the client-side event settings and CSS class settings of Bootstrap chart controls, plus
 * an abstract base for polar chart series that adds a value field. Each event property is a string
 * read and written through GetEventHandler and SetEventHandler under a constant name. Each events
 * class extends AddEventNames, so the names list grows one level at a time: inherited names first,
 * then the general chart events, then coordinate-system events, then zoom events. The series base
 * stores its field name through GetStringProperty and copies it in Assign. The CSS class holder
 * keeps its property keys in step with the list built by PopulateCssClassesList.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
#pragma warning disable 1591

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Client-side handler strings for events shared by every events class below it. Derived
    /// classes register further names on top of the seven added here.
    /// </summary>
    public class BootstrapChartClientSideEventsBase : BootstrapUIWidgetClientSideEventsBase {
        /// <summary>
        /// Each constant is the key used both by a property's accessors and by AddEventNames.
        /// Changing one constant therefore changes the storage key and the registered name
        /// together.
        /// </summary>
        internal const string DoneEventName = "Done";
        internal const string PointClickEventName = "PointClick";
        internal const string PointHoverChangedEventName = "PointHoverChanged";
        internal const string PointSelectionChangedEventName = "PointSelectionChanged";
        internal const string LegendClickEventName = "LegendClick";
        internal const string TooltipHiddenEventName = "TooltipHidden";
        internal const string TooltipShownEventName = "TooltipShown";

        /// <summary>
        /// The empty-string DefaultValue lets designers and serializers treat an unassigned handler
        /// as unchanged. The attributes on every event property below follow this same set, only in
        /// a different order.
        /// </summary>
        [DefaultValue(""),
        Localizable(false), NotifyParentProperty(true),
#pragma warning disable DX1199
        Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [Description("Done")]
        public string Done {
            // The getter and setter share one key, so a value assigned to Done is what Done later
            // returns.
            get { return GetEventHandler(DoneEventName); }
            set { SetEventHandler(DoneEventName, value); }
        }
        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false)]
        [Description("PointClick")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        public string PointClick {
            // Same pattern, keyed by PointClickEventName. A property whose accessors used two
            // different constants would store under one name and read from another.
            get { return GetEventHandler(PointClickEventName); }
            set { SetEventHandler(PointClickEventName, value); }
        }
        [DefaultValue(""), NotifyParentProperty(true)]
        [LocalizableAttribute(false)]
        [Description("PointHoverChanged")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        public string PointHoverChanged {
            get { return GetEventHandler(PointHoverChangedEventName); }
            set { SetEventHandler(PointHoverChangedEventName, value); }
        }
        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false)]
        [Description("PointSelectionChanged")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        public string PointSelectionChanged {
            get { return GetEventHandler(PointSelectionChangedEventName); }
            set { SetEventHandler(PointSelectionChangedEventName, value); }
        }
        [DefaultValue(""), LocalizableAttribute(false), NotifyParentProperty(true)]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [Description("LegendClick")]
        public string LegendClick {
            get { return GetEventHandler(LegendClickEventName); }
            set { SetEventHandler(LegendClickEventName, value); }
        }
        [DefaultValue("")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [LocalizableAttribute(false), NotifyParentProperty(true)]
        [Description("TooltipHidden")]
        public string TooltipHidden {
            get { return GetEventHandler(TooltipHiddenEventName); }
            set { SetEventHandler(TooltipHiddenEventName, value); }
        }
        [LocalizableAttribute(false), DefaultValue("")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [Description("TooltipShown"), NotifyParentProperty(true)]
        public string TooltipShown {
            get { return GetEventHandler(TooltipShownEventName); }
            set { SetEventHandler(TooltipShownEventName, value); }
        }
        /// <summary>
        /// The base call runs first, so inherited names come before these seven. Removing it would
        /// drop every name the parent class registers. List.Add does not check for duplicates, so a
        /// name already registered higher up would appear twice.
        /// </summary>
        protected override void AddEventNames(List<string> names) {
            base.AddEventNames(names);
            names.Add(DoneEventName);
            names.Add(PointClickEventName);
            names.Add(PointHoverChangedEventName);
            names.Add(PointSelectionChangedEventName);
            names.Add(LegendClickEventName);
            names.Add(TooltipHiddenEventName);
            names.Add(TooltipShownEventName);
        }
    }

    /// <summary>
    /// Adds axis and series events for charts drawn on a coordinate system, on top of the seven
    /// general chart events it inherits.
    /// </summary>
    public class BootstrapCoordinateSystemChartClientSideEvents : BootstrapChartClientSideEventsBase {
        /// <summary>
        /// Like the base constants, these four names serve both as accessor keys and as registered
        /// names.
        /// </summary>
        internal const string ArgumentAxisClickEventName = "ArgumentAxisClick";
        internal const string SeriesClickEventName = "SeriesClick";
        internal const string SeriesHoverChangedEventName = "SeriesHoverChanged";
        internal const string SeriesSelectionChangedEventName = "SeriesSelectionChanged";

        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false)]
        [Description("ArgumentAxisClick")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        public string ArgumentAxisClick {
            // Reads and writes go through ArgumentAxisClickEventName, as the other properties do
            // with their own constants.
            get { return GetEventHandler(ArgumentAxisClickEventName); }
            set { SetEventHandler(ArgumentAxisClickEventName, value); }
        }
        [DefaultValue(""), NotifyParentProperty(true), Localizable(false), Description("SeriesClick")]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        public string SeriesClick {
            get { return GetEventHandler(SeriesClickEventName); }
            set { SetEventHandler(SeriesClickEventName, value); }
        }
        [DefaultValue(""), Description("SeriesHoverChanged"), NotifyParentProperty(true)]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing"), LocalizableAttribute(false)]
#pragma warning restore DX1199
        public string SeriesHoverChanged {
            get { return GetEventHandler(SeriesHoverChangedEventName); }
            set { SetEventHandler(SeriesHoverChangedEventName, value); }
        }
        [DefaultValue(""), Localizable(false), NotifyParentProperty(true)]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [Description("SeriesSelectionChanged")]
        public string SeriesSelectionChanged {
            get { return GetEventHandler(SeriesSelectionChangedEventName); }
            set { SetEventHandler(SeriesSelectionChangedEventName, value); }
        }
        /// <summary>
        /// For an instance of this class the list holds the widget base's names, then Done through
        /// TooltipShown, then these four, in the order they are added here.
        /// </summary>
        protected override void AddEventNames(List<string> names) {
            base.AddEventNames(names);
            names.Add(ArgumentAxisClickEventName);
            names.Add(SeriesClickEventName);
            names.Add(SeriesHoverChangedEventName);
            names.Add(SeriesSelectionChangedEventName);
        }
    }

    /// <summary>
    /// The most derived events class in this file. It adds zoom start and end events to the
    /// coordinate-system and general chart events.
    /// </summary>
    public class BootstrapChartClientSideEvents : BootstrapCoordinateSystemChartClientSideEvents {
        internal const string ZoomEndEventName = "ZoomEnd";
        internal const string ZoomStartEventName = "ZoomStart";

        [DefaultValue(""), Localizable(false)]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing"), NotifyParentProperty(true)]
#pragma warning restore DX1199
        [Description("ZoomEnd")]
        public string ZoomEnd {
            // Stored and read under ZoomEndEventName. ZoomStart below uses its own separate key.
            get { return GetEventHandler(ZoomEndEventName); }
            set { SetEventHandler(ZoomEndEventName, value); }
        }
        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false)]
#pragma warning disable DX1199
        [Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a",
            "System.Drawing.Design.UITypeEditor,System.Drawing")]
#pragma warning restore DX1199
        [Description("ZoomStart")]
        public string ZoomStart {
            get { return GetEventHandler(ZoomStartEventName); }
            set { SetEventHandler(ZoomStartEventName, value); }
        }
        /// <summary>
        /// Worked example: on a BootstrapChartClientSideEvents instance, the two chained base calls
        /// fill the list first. It then holds the widget base's names, 7 general chart names, 4
        /// coordinate-system names and these 2. That makes 13 names beyond the widget base, with
        /// ZoomStart last.
        /// </summary>
        protected override void AddEventNames(List<string> names) {
            base.AddEventNames(names);
            names.Add(ZoomEndEventName);
            names.Add(ZoomStartEventName);
        }
    }

    /// <summary>
    /// Abstract base for polar series. It adds one string setting that names the data field
    /// supplying point values.
    /// </summary>
    public abstract class BootstrapPolarChartSeriesBase : BootstrapCoordinateSystemChartSeries {
        /// <summary>
        /// One constant feeds both the DefaultValue attribute and the accessors, so the designer
        /// default and the fallback passed at runtime stay identical.
        /// </summary>
        internal const string DefaultValueField = "val";
        public BootstrapPolarChartSeriesBase() : base() { }
        /// <summary>
        /// Both constructors only forward to the base. This overload hands its schema accessor on
        /// to the base constructor.
        /// </summary>
        public BootstrapPolarChartSeriesBase(System.Web.UI.IDataSourceViewSchemaAccessor owner) : base(owner) { }

        /// <summary>
        /// DataSourceViewSchemaConverter lets the designer offer the field names of the bound data
        /// source's schema as choices for this property.
        /// </summary>
        [DefaultValue(DefaultValueField), TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
        Category("Data"), AutoFormatDisable, JsonBasicProperty, NotifyParentProperty(true), LocalizableAttribute(false)]
        [Description("Specifies the data source field that provides values for series points.")]
        public string ValueField {
            // GetStringProperty is given DefaultValueField as the fallback for a series that has
            // no stored value.
            get { return GetStringProperty("ValueField", DefaultValueField); }
            // The setter also receives the default, so storing the default and leaving the value
            // unset are decided by SetStringProperty the same way each time.
            set { SetStringProperty("ValueField", DefaultValueField, value); }
        }

        /// <summary>
        /// Copies settings from another collection item. The base properties are always copied
        /// first.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);

            BootstrapPolarChartSeriesBase src = source as BootstrapPolarChartSeriesBase;
            // ValueField is copied only when the source is also a polar series. For any other item
            // type it keeps its current value. Example: assigning from a polar series whose
            // ValueField is "sales" sets this one's ValueField to "sales".
            if (src != null)
                ValueField = src.ValueField;
        }
    }

    /// <summary>
    /// CSS class settings for the chart's scroll bar and crosshair parts, added to those inherited
    /// for coordinate-system charts.
    /// </summary>
    public class BootstrapChartCssClasses : BootstrapCoordinateSystemChartCssClasses {
        public BootstrapChartCssClasses(ASPxWebControl control) : base(control) { }

        [DefaultValue(""), NotifyParentProperty(true), LocalizableAttribute(false)]
        [Description("Gets or sets the name of a CSS class applied to the scroll bar element."), AutoFormatEnable]
        public string ScrollBar {
            // Each property passes a literal key to GetCssClass and SetCssClass, and that key must
            // match its entry in PopulateCssClassesList.
            get { return GetCssClass("ScrollBar"); }
            set { SetCssClass("ScrollBar", value); }
        }
        [Description("Gets or sets the name of a CSS class applied to a crosshair line element."), AutoFormatEnable]
        [DefaultValue(""), LocalizableAttribute(false), NotifyParentProperty(true)]
        public string CrossHairLine {
            get { return GetCssClass("CrossHairLine"); }
            // The crosshair properties follow the same rule: CrossHairLine is stored under the
            // literal "CrossHairLine".
            set { SetCssClass("CrossHairLine", value); }
        }
        [Description("Gets or sets the name of a CSS class applied to the crosshair circle element."), AutoFormatEnable]
        [NotifyParentProperty(true), LocalizableAttribute(false), DefaultValue("")]
        public string CrossHairCircle {
            get { return GetCssClass("CrossHairCircle"); }
            set { SetCssClass("CrossHairCircle", value); }
        }
        [DefaultValue(""), LocalizableAttribute(false), NotifyParentProperty(true)]
        [Description("Gets or sets the name of a CSS class applied to a crosshair label text element."), AutoFormatEnable]
        public string CrossHairLabelText {
            get { return GetCssClass("CrossHairLabelText"); }
            set { SetCssClass("CrossHairLabelText", value); }
        }
        [Description("Gets or sets the name of a CSS class applied to the crosshair label element."), AutoFormatEnable]
        [NotifyParentProperty(true), LocalizableAttribute(false), DefaultValue("")]
        public string CrossHairLabelRect {
            get { return GetCssClass("CrossHairLabelRect"); }
            set { SetCssClass("CrossHairLabelRect", value); }
        }
        /// <summary>
        /// Appends after the base entries, so inherited classes come first and these five follow in
        /// the order shown.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            // Keep these five strings identical to the keys the properties above pass to
            // GetCssClass and SetCssClass, so that every property has a matching entry. Renaming a
            // key in only one place leaves a property whose key is missing from the list.
            list.AddRange(new List<string> { "ScrollBar", "CrossHairLine", "CrossHairCircle", "CrossHairLabelText", "CrossHairLabelRect" });
        }
    }
}
