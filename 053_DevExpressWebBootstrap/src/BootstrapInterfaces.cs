/*
 * Declares the contracts that Bootstrap controls and their parts implement: chart axis settings,
 * CSS class and badge access for card view columns and tabs, the state a check box owner exposes,
 * caption data for list items, and the links between a dialog layout collection, its owner and its
 * settings. Most are public; the two chart series interfaces are internal.
 */
using DevExpress.Utils;
using DevExpress.Web.Internal.LayoutBuilder;
using System;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap {
	public interface IArgumentAxis {
		Type ArgumentType { get; set; }
		string[] Categories { get; set; }
		ArgumentAxisHoverMode HoverMode { get; set; }
	}
	public interface IAxisVizElementCollection {
		List<string> GetCustomizedCssClasses();
	}
	public interface IBSInternalCheckBoxOwner {
		string LabelText { get; }
		CheckState CheckState { get; }
		string InputID { get; }
		string InputType { get; }
		bool Enabled { get; }
		bool InlineMode { get; }
		bool HideText { get; }
		ASPxEdit CheckEdit { get; }
		string Icon { get; }
	}
	public interface IBootstrapCardViewColumn {
		BootstrapCardViewColumnCssClasses CssClasses { get; }
		BootstrapBadgeProperties HeaderBadge { get; }
	}
	/// <summary>
	/// Because it is internal, this interface and the next one can be referenced only inside this
	/// assembly or in assemblies granted internal access.
	/// </summary>
	internal interface IBootstrapChartPointSeries {
		BootstrapChartPointSettings Point { get; }
	}
	internal interface IBootstrapChartUncertaintySeries {
		BootstrapChartValueErrorBarSettings ValueErrorBar { get; }
	}
	/// <summary>
	/// Besides being an IDialogElementContainer itself, an implementer receives its owning
	/// container and its layout settings through setters and returns the settings through
	/// GetSettings.
	/// </summary>
	public interface IBootstrapDialogLayoutElementCollection : IDialogElementContainer {
		BootstrapDialogLayoutSettings GetSettings();
		void SetOwner(IDialogElementContainer owner);
		void SetSettings(BootstrapDialogLayoutSettings settings);
	}
	public interface IBootstrapFormLayoutProperties {
		FormLayoutType LayoutType { get; set; }
	}
	public interface IBootstrapListItemCaptionOwner {
		string Caption { get; }
		BootstrapCaptionPosition CaptionPosition { get; }
		BootstrapListEditCssClasses CssClasses { get; }
		string RequiredMark { get; }
		string OptionalMark { get; }
		bool HiddenCaption { get; }
	}
	public interface IBootstrapTab {
		string TabCssClass { get; }
		string ActiveTabCssClass { get; }
		string TextCssClass { get; }
		BootstrapBadgeProperties Badge { get; }
	}
	public interface IClientCustomModifier {
		string GetClientHandlerArgumentName(string eventName);
	}
	public interface IValueAxis {
		Type ValueType { get; set; }
		DefaultBoolean ShowZero { get; set; }
	}
}
