/*
 * Holds export settings for grid, pivot, pie, card, gauge, map, treemap and range filter items,
 * plus font settings, each in a small options object that keeps its own field values and mirrors
 * changes onto an attached DashboardPdfExportOptions (and, for fonts, also a
 * DashboardImageExportOptions). Each setter writes its local field first and forwards to a target
 * only if the internal reference is non-null, so an unattached object works as a standalone value
 * holder. Assign copies from another instance of the same class through the public setters, so
 * copied values also reach any attached target. PrepareJSonPropertyInfo registers lazily read
 * getters under camel-case keys for the base class. The map, treemap and range filter classes
 * convert their size-mode enums to the DashboardCommon enums before forwarding.
 */
namespace DevExpress.DashboardWeb
{
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.Printing;
	using DevExpress.DashboardWeb.Native;

	/// <summary>
	/// Provides options for exporting the Grid dashboard item to PDF.
	/// </summary>
	[Obsolete("The GridExportOptions class is obsolete now. Use properties with the 'Grid' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class GridExportOptions : OptionsBase {
		/// <summary>
		/// Initial values for the fields below; they match the DefaultValue attributes on the
		/// properties, and keeping the two equal lets designers and serializers that compare
		/// against DefaultValue treat an untouched property as default.
		/// </summary>
		const bool DefaultFitToPageWidth                = true;
		const bool DefaultPrintHeadersOnEveryPage       = true;

		/// <summary>
		/// Target that the setters mirror into; while it is null, values live only in the fields.
		/// It is a plain auto-property, so attaching a target later copies nothing across, and
		/// values already set stay local until their setters run again.
		/// </summary>
		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		bool fitToPageWidth = DefaultFitToPageWidth;
		bool printHeadersOnEveryPage = DefaultPrintHeadersOnEveryPage;

		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.GridFitToPageWidth property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.GridExportOptions,FitToPageWidth")]
		public bool FitToPageWidth {
			get { return fitToPageWidth; }
			// The field is updated before forwarding, so the getter reflects the new value even
			// with no target attached; the target receives the same bool under its Grid-prefixed
			// name.
			set {
				fitToPageWidth = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.GridFitToPageWidth = value;
				}
			}
		}

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.GridExportOptions,PrintHeadersOnEveryPage")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.GridPrintHeadersOnEveryPage property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool PrintHeadersOnEveryPage {
			get { return printHeadersOnEveryPage; }
			set {
				printHeadersOnEveryPage = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.GridPrintHeadersOnEveryPage = value;
				}
			}
		}

		/// <summary>
		/// Each entry pairs a camel-case key with a lambda, so the property is read when the lambda
		/// is invoked, not when this list is built; a later change to FitToPageWidth is therefore
		/// picked up.
		/// </summary>
		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("fitToPageWidth", () => { return FitToPageWidth; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("printHeadersOnEveryPage", () => { return PrintHeadersOnEveryPage; }));
		}

		/// <summary>
		/// The as-cast yields null for a null argument or any other OptionsBase subclass, and then
		/// nothing is copied. Values go through the setters rather than the fields, so an attached
		/// PDF options object is updated too; the two assignments are independent, so their order
		/// has no effect.
		/// </summary>
		public override void Assign(OptionsBase options) {
			GridExportOptions optsExcel = options as GridExportOptions;
			if (optsExcel != null) {
				this.PrintHeadersOnEveryPage = optsExcel.PrintHeadersOnEveryPage;
				this.FitToPageWidth = optsExcel.FitToPageWidth;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the Pivot dashboard items to PDF.
	/// </summary>
	[Obsolete("The PivotExportOptions class is obsolete now. Use properties with the 'Pivot' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class PivotExportOptions : OptionsBase {
		const bool DefaultPrintHeadersOnEveryPage = true;

		/// <summary>
		/// Same attach-then-mirror pattern as the grid class, but the setter writes the
		/// Pivot-prefixed property, so pivot and grid header settings stay separate on a shared PDF
		/// options object.
		/// </summary>
		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		bool printHeadersOnEveryPage = DefaultPrintHeadersOnEveryPage;

		[NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.PivotExportOptions,PrintHeadersOnEveryPage")]
		[DefaultValue(true)]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.PivotPrintHeadersOnEveryPage property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool PrintHeadersOnEveryPage {
			get { return printHeadersOnEveryPage; }
			// With no target attached only the field changes; for example, setting false on a
			// fresh instance leaves a target attached afterwards holding whatever it already held.
			set {
				printHeadersOnEveryPage = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.PivotPrintHeadersOnEveryPage = value;
				}
			}
		}

		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("printHeadersOnEveryPage", () => { return PrintHeadersOnEveryPage; }));
		}

		/// <summary>
		/// Only one setting exists here, so Assign is a single guarded copy; a mismatched or null
		/// argument leaves this instance untouched.
		/// </summary>
		public override void Assign(OptionsBase options) {
			PivotExportOptions  optsExcel = options as PivotExportOptions;
			if (optsExcel != null) {
				this.PrintHeadersOnEveryPage = optsExcel.PrintHeadersOnEveryPage;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the Pie dashboard items to PDF.
	/// </summary>
	[Obsolete("The PieExportOptions class is obsolete now. Use properties with the 'Pie' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class PieExportOptions : OptionsBase {
		const bool DefaultAutoArrangeContent = true;

		/// <summary>
		/// The pie, card and gauge classes share this shape, a single AutoArrangeContent flag
		/// defaulting to true, and differ only in which prefixed property of the PDF options they
		/// write.
		/// </summary>
		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		bool autoArrangeContent = DefaultAutoArrangeContent;

		[NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.PieExportOptions,AutoArrangeContent")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.PieAutoArrangeContent property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		[DefaultValue(true)]
		public bool AutoArrangeContent {
			get { return autoArrangeContent; }
			// Forwards to PieAutoArrangeContent; the JSON key registered below is
			// autoArrangeContent, the same key the card and gauge classes use.
			set {
				autoArrangeContent = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.PieAutoArrangeContent = value;
				}
			}
		}

		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("autoArrangeContent", () => { return AutoArrangeContent; }));
		}

		/// <summary>
		/// Copying through AutoArrangeContent keeps an attached PDF options object in step with the
		/// copied value.
		/// </summary>
		public override void Assign(OptionsBase options) {
			PieExportOptions optsExcel = options as PieExportOptions;
			if (optsExcel != null) {
				this.AutoArrangeContent = optsExcel.AutoArrangeContent;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the Card dashboard items to PDF.
	/// </summary>
	[Obsolete("The CardExportOptions class is obsolete now. Use properties with the 'Card' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class CardExportOptions : OptionsBase {
		const bool DefaultAutoArrangeContent = true;

		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		bool autoArrangeContent = DefaultAutoArrangeContent;

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.CardExportOptions,AutoArrangeContent")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.CardAutoArrangeContent property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool AutoArrangeContent {
			get { return autoArrangeContent; }
			// Writes CardAutoArrangeContent on the target, so changing this flag never touches the
			// pie or gauge flags held by the same PDF options object.
			set {
				autoArrangeContent = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.CardAutoArrangeContent = value;
				}
			}
		}
		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("autoArrangeContent", () => { return AutoArrangeContent; }));
		}

		public override void Assign(OptionsBase options) {
			CardExportOptions optsExcel = options as CardExportOptions;
			if (optsExcel != null) {
				this.AutoArrangeContent = optsExcel.AutoArrangeContent;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the Gauge dashboard items to PDF.
	/// </summary>
	[Obsolete("The GaugeExportOptions class is obsolete now. Use properties with the 'Gauge' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class GaugeExportOptions : OptionsBase {
		const bool DefaultAutoArrangeContent = true;

		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		bool autoArrangeContent = DefaultAutoArrangeContent;

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.GaugeExportOptions,AutoArrangeContent")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.GaugeAutoArrangeContent property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool AutoArrangeContent {
			get { return autoArrangeContent; }
			// Forwards to GaugeAutoArrangeContent under the same null check as the other classes.
			set {
				autoArrangeContent = value;
				if (PdfExportOptions != null) {
					PdfExportOptions.GaugeAutoArrangeContent = value;
				}
			}
		}

		/// <summary>
		/// The argument must be a GaugeExportOptions; passing a CardExportOptions, although it has
		/// a property of the same name, copies nothing because the cast yields null.
		/// </summary>
		public override void Assign(OptionsBase options) {
			GaugeExportOptions optsExcel = options as GaugeExportOptions;
			if (optsExcel != null) {
				this.AutoArrangeContent = optsExcel.AutoArrangeContent;
			}
		}

		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("autoArrangeContent", () => { return AutoArrangeContent; }));
		}
	}
	/// <summary>
	/// Provides options for exporting the Choropleth map dashboard items to PDF.
	/// </summary>
	[Obsolete("The MapExportOptions class is obsolete now. Use properties with the 'Map' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class MapExportOptions : OptionsBase {
		/// <summary>
		/// Defaults use the web-side enum; Zoom here matches the DefaultValue attribute on
		/// SizeMode.
		/// </summary>
		private const MapExportSizeMode DefaultSizeMode = MapExportSizeMode.Zoom;
		private const bool DefaultAutomaticPageLayout = true;

		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		MapExportSizeMode sizeMode = DefaultSizeMode;
		bool automaticPageLayout = DefaultAutomaticPageLayout;

		/// <summary>
		/// Translates the web-side MapExportSizeMode into the DashboardCommon enum of the same
		/// name, the type the PDF options take. None and Zoom map to their namesakes, and every
		/// other input, including a value cast from an undefined integer such as 99, takes the
		/// default branch and returns Zoom.
		/// </summary>
		private DevExpress.DashboardCommon.MapExportSizeMode ConvertMapSizeMode(MapExportSizeMode webSizeMode) {
			switch(webSizeMode) {
				case MapExportSizeMode.None:
					return DevExpress.DashboardCommon.MapExportSizeMode.None;
				case MapExportSizeMode.Zoom:
					return DevExpress.DashboardCommon.MapExportSizeMode.Zoom;
				case MapExportSizeMode.Stretch:
				default:
					return DevExpress.DashboardCommon.MapExportSizeMode.Zoom;
			}
		}

		[DefaultValue(MapExportSizeMode.Zoom), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.MapExportOptions,SizeMode")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.MapSizeMode property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public MapExportSizeMode SizeMode {
			get { return sizeMode; }
			// The field stores the web enum exactly as given; only the copy forwarded to the
			// target passes through the conversion.
			set {
				sizeMode = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.MapSizeMode = ConvertMapSizeMode(value);
				}
			}
		}

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.MapExportOptions,AutomaticPageLayout")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.MapAutomaticPageLayout property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool AutomaticPageLayout {
			get { return automaticPageLayout; }
			// AutomaticPageLayout is a plain bool and is written to MapAutomaticPageLayout without
			// conversion.
			set {
				automaticPageLayout = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.MapAutomaticPageLayout = value;
				}
			}
		}

		/// <summary>
		/// sizeMode is registered as the web enum value returned by SizeMode, not the converted
		/// one.
		/// </summary>
		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("sizeMode", () => { return SizeMode; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("automaticPageLayout", () => { return AutomaticPageLayout; }));
		}

		/// <summary>
		/// Each setter forwards independently, so an attached target ends with both copied values
		/// whatever the order of these two lines.
		/// </summary>
		public override void Assign(OptionsBase options) {
			MapExportOptions optsExcel = options as MapExportOptions;
			if (optsExcel != null) {
				this.SizeMode = optsExcel.SizeMode;
				this.AutomaticPageLayout = optsExcel.AutomaticPageLayout;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the Treemap dashboard items to PDF.
	/// </summary>
	[Obsolete("The TreemapExportOptions class is obsolete now. Use properties with the 'Treemap' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class TreemapExportOptions : OptionsBase {
		private const TreemapExportSizeMode DefaultSizeMode = TreemapExportSizeMode.Zoom;
		private const bool DefaultAutomaticPageLayout = true;

		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		TreemapExportSizeMode sizeMode = DefaultSizeMode;
		bool automaticPageLayout = DefaultAutomaticPageLayout;

		/// <summary>
		/// Same conversion pattern as the map class: None and Zoom map to their namesakes, and all
		/// other values, such as one cast from an undefined integer, take the default branch
		/// returning Zoom.
		/// </summary>
		private DevExpress.DashboardCommon.TreemapExportSizeMode ConvertTreemapSizeMode(TreemapExportSizeMode webSizeMode) {
			switch(webSizeMode) {
				case TreemapExportSizeMode.None:
					return DevExpress.DashboardCommon.TreemapExportSizeMode.None;
				case TreemapExportSizeMode.Zoom:
					return DevExpress.DashboardCommon.TreemapExportSizeMode.Zoom;
				case TreemapExportSizeMode.Stretch:
				default:
					return DevExpress.DashboardCommon.TreemapExportSizeMode.Zoom;
			}
		}

		[DefaultValue(TreemapExportSizeMode.Zoom), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.TreemapExportOptions,SizeMode")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.TreemapSizeMode property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public TreemapExportSizeMode SizeMode {
			get { return sizeMode; }
			// The converted value reaches TreemapSizeMode only when a PDF target is attached; the
			// field keeps the unconverted value either way.
			set {
				sizeMode = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.TreemapSizeMode = ConvertTreemapSizeMode(value);
				}
			}
		}

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.TreemapExportOptions,AutomaticPageLayout")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.TreemapAutomaticPageLayout property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool AutomaticPageLayout {
			get { return automaticPageLayout; }
			set {
				automaticPageLayout = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.TreemapAutomaticPageLayout = value;
				}
			}
		}

		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("sizeMode", () => { return SizeMode; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("automaticPageLayout", () => { return AutomaticPageLayout; }));
		}

		public override void Assign(OptionsBase options) {
			TreemapExportOptions optsExcel = options as TreemapExportOptions;
			if (optsExcel != null) {
				this.SizeMode = optsExcel.SizeMode;
				this.AutomaticPageLayout = optsExcel.AutomaticPageLayout;
			}
		}
	}

	/// <summary>
	/// Provides options for exporting the RangeFilter dashboard items to PDF.
	/// </summary>
	[Obsolete("The RangeFilterExportOptions class is obsolete now. Use properties with the 'RangeFilter' prefix exposed by the DashboardPdfExportOptions class. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class RangeFilterExportOptions : OptionsBase {
		/// <summary>
		/// Unlike the map and treemap classes, the default size mode here is Stretch, matching its
		/// DefaultValue attribute and the default branch of the converter below.
		/// </summary>
		private const RangeFilterExportSizeMode DefaultSizeMode = RangeFilterExportSizeMode.Stretch;
		private const bool DefaultAutomaticPageLayout = true;

		internal DashboardPdfExportOptions PdfExportOptions { get; set; }

		RangeFilterExportSizeMode sizeMode = DefaultSizeMode;
		bool automaticPageLayout = DefaultAutomaticPageLayout;

		/// <summary>
		/// Maps None, Stretch and Zoom each to the DashboardCommon member with the same name; an
		/// undefined value, such as one cast from an out-of-range integer, falls to the default
		/// branch and becomes Stretch.
		/// </summary>
		private DevExpress.DashboardCommon.RangeFilterExportSizeMode ConvertRangeFilterExportSizeMode(RangeFilterExportSizeMode webSizeMode) {
			switch(webSizeMode) {
				case RangeFilterExportSizeMode.None:
					return DevExpress.DashboardCommon.RangeFilterExportSizeMode.None;
				case RangeFilterExportSizeMode.Stretch:
					return DevExpress.DashboardCommon.RangeFilterExportSizeMode.Stretch;
				case RangeFilterExportSizeMode.Zoom:
					return DevExpress.DashboardCommon.RangeFilterExportSizeMode.Zoom;
				default:
					return DevExpress.DashboardCommon.RangeFilterExportSizeMode.Stretch;
			}
		}

		[DefaultValue(RangeFilterExportSizeMode.Stretch), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.RangeFilterExportOptions,SizeMode")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.RangeFilterSizeMode property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public RangeFilterExportSizeMode SizeMode {
			get { return sizeMode; }
			// The converted value goes to RangeFilterSizeMode, while the unconverted one stays in
			// the field and is what both the getter and the JSON entry return.
			set {
				sizeMode = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.RangeFilterSizeMode = ConvertRangeFilterExportSizeMode(value);
				}
			}
		}

		[DefaultValue(true), NotifyParentProperty(true), DXDescription("DevExpress.DashboardWeb.RangeFilterExportOptions,AutomaticPageLayout")]
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.RangeFilterAutomaticPageLayout property instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		public bool AutomaticPageLayout {
			get { return automaticPageLayout; }
			set {
				automaticPageLayout = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.RangeFilterAutomaticPageLayout = value;
				}
			}
		}


		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("sizeMode", () => { return SizeMode; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("automaticPageLayout", () => { return AutomaticPageLayout; }));
		}

		public override void Assign(OptionsBase options) {
			RangeFilterExportOptions optsExcel = options as RangeFilterExportOptions;
			if (optsExcel != null) {
				this.SizeMode = optsExcel.SizeMode;
				this.AutomaticPageLayout = optsExcel.AutomaticPageLayout;
			}
		}
	}

	/// <summary>
	/// Provides font information that must be used when a dashboard is exported to PDF or image.
	/// </summary>
	[Obsolete("The ExportFontInfo class is obsolete now. Use the ExportFontInfo class from the DevExpress.DashboardCommon namespace instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
	public class ExportFontInfo : OptionsBase {
		/// <summary>
		/// Font settings kept locally; name and gdiCharSet start null, meaning nothing chosen, and
		/// useCustomFontInfo starts false.
		/// </summary>
		string name;
		byte? gdiCharSet;
		bool useCustomFontInfo = false;
		/// <summary>
		/// Two optional targets: font settings are mirrored into FontInfo on the PDF and on the
		/// image export options, each guarded separately, so either, both or neither may be
		/// attached. The setters dereference FontInfo on any attached target, so that object must
		/// be present there.
		/// </summary>
		internal DashboardPdfExportOptions PdfExportOptions { get; set; }
		internal DashboardImageExportOptions ImageExportOptions { get; set; }

		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.FontInfo.UseCustomFontInfo/DashboardImageExportOptions.FontInfo.UseCustomFontInfo properties instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		[DXDescription("DevExpress.DashboardWeb.ExportFontInfo,UseCustomFontInfo")]
		[DefaultValue(false)]
		[NotifyParentProperty(true)]
		public bool UseCustomFontInfo {
			get { return useCustomFontInfo; }
			// Both targets receive the same flag; the writes are independent, so one target being
			// null does not stop the other from being updated.
			set {
				useCustomFontInfo = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.FontInfo.UseCustomFontInfo = value;
				}
				if(ImageExportOptions != null) {
					ImageExportOptions.FontInfo.UseCustomFontInfo = value;
				}
			}
		}
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.FontInfo.Name/DashboardImageExportOptions.FontInfo.Name properties instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		[DXDescription("DevExpress.DashboardWeb.ExportFontInfo,Name")]
		[DefaultValue(null)]
		[NotifyParentProperty(true)]
		public string Name
		{
			get { return name; }
			// Null is forwarded as is, unlike GdiCharSet, so clearing the name here also clears it
			// on any attached target.
			set
			{
				name = value;
				if(PdfExportOptions != null) {
					PdfExportOptions.FontInfo.Name = value;
				}
				if(ImageExportOptions != null) {
					ImageExportOptions.FontInfo.Name = value;
				}
			}
		}
		[Obsolete("This property is obsolete now. Use the DashboardPdfExportOptions.FontInfo.GdiCharSet/DashboardImageExportOptions.FontInfo.GdiCharSet properties instead. To learn more, see the following KB article: https://support.example/Question/Details/T488764")]
		[DXDescription("DevExpress.DashboardWeb.ExportFontInfo,GdiCharSet")]
		[DefaultValue(null)]
		[NotifyParentProperty(true)]
		public byte? GdiCharSet
		{
			get { return gdiCharSet; }
			set
			{
				gdiCharSet = value;
				if(PdfExportOptions != null && value.HasValue) {
					// GdiCharSet is forwarded through .Value only when it has a value; a null
					// charset is kept locally and not forwarded to the attached targets.
					PdfExportOptions.FontInfo.GdiCharSet = value.Value;
				}
				if(ImageExportOptions != null && value.HasValue) {
					ImageExportOptions.FontInfo.GdiCharSet = value.Value;
				}
			}
		}

		/// <summary>
		/// The flag and name are copied unconditionally and through the setters, so they also reach
		/// attached targets.
		/// </summary>
		public override void Assign(OptionsBase options)
		{
			var opts = options as ExportFontInfo;
			if (opts != null)
			{
				UseCustomFontInfo = opts.UseCustomFontInfo;
				Name = opts.Name;
				// A null charset in the source is skipped, so this instance keeps its current one;
				// for example, copying from an object whose GdiCharSet is null onto one holding 5
				// leaves 5.
				if (opts.GdiCharSet != null)
					GdiCharSet = opts.GdiCharSet;
			}
		}
		/// <summary>
		/// Builds a fresh DashboardFontInfo on every call rather than handing out a target's
		/// FontInfo, so the caller gets an independent object.
		/// </summary>
		internal DashboardFontInfo GetDashboardFontInfo() {
			DashboardFontInfo info = new DashboardFontInfo();
			// When the flag is false, the new object is returned with its defaults and Name and
			// GdiCharSet are ignored even if set. When true, each value is copied only if
			// non-null; for example, Name set and GdiCharSet null yields that name with the
			// default charset.
			if(UseCustomFontInfo) {
				if(Name != null)
					info.Name = Name;
				// The cast unwraps the nullable, which cannot fail because of the null check just
				// above.
				if(GdiCharSet != null)
					info.GdiCharSet = (byte)GdiCharSet;
			}
			return info;
		}

		/// <summary>
		/// gdiCharSet is registered as the nullable byte, so its lambda can return null; all three
		/// values are read when the lambdas run, not here.
		/// </summary>
		protected override void PrepareJSonPropertyInfo(List<JSONPropertyInfo> jSonPropertyInfo) {
			jSonPropertyInfo.Add(new JSONPropertyInfo("useCustomFontInfo", () => { return UseCustomFontInfo; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("name", () => { return Name; }));
			jSonPropertyInfo.Add(new JSONPropertyInfo("gdiCharSet", () => { return GdiCharSet; }));
		}
	}
}
