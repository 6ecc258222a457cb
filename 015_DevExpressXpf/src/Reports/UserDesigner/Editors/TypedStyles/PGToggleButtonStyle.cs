/*
 * Exposes PGToggleButton to the typed-style system. The style class keeps every setter property of
 * ToggleButtonStyle and changes only the type it reports as its target. The trigger extension
 * inherits ToggleButtonTriggerExtension unchanged. Both classes are marked EditorBrowsable(Never),
 * which hides them from IntelliSense listings but does not stop code or XAML from using them.
 */
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.ExpressionEditor;
using DevExpress.Map.Native;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native;
using DevExpress.Xpf.Core.Localization;
using DevExpress.Xpf.Core.Native;
using DevExpress.Utils.UI.Native;
using DevExpress.Xpf.Layout.Native;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Grid;
using System.Windows.Controls.Primitives;
using DevExpress.Xpf.DataProviders;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Reports.UserDesigner.DatabaseProvider;
using System;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native.ExpressionEditor;
using DevExpress.Xpf.Bars;
using System.Windows.Automation.Peers;
using System.Windows.Markup;
using DevExpress.Xpf.Reports.UserDesigner.FieldList;
using DevExpress.Xpf.DataAccess.Native;
using DevExpress.Xpf.DataAccess.Native.SqlQueryDesigner.Builder;
using System.ComponentModel;
using DevExpress.Xpf.Editors.ExpressionEditor;
using DevExpress.Data.Filtering;
using DevExpress.Mvvm;
using DevExpress.Xpf.Reports.UserDesigner.Editors;
using DevExpress.Xpf.Diagram.Native;
using DevExpress.Xpf.Reports.UserDesigner.Editors.Native.FilterEditor;
using DevExpress.Data.Filtering.Native;
using DevExpress.Data.Access;
using DevExpress.Xpf.Reports.UserDesigner.Expressions;
using DevExpress.Design;
using DevExpress.Xpf.Reports.UserDesigner.Data;
using DevExpress.Xpf.Utils;

namespace DevExpress.Xpf.Reports.UserDesigner.Editors.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.ComponentModel.Design.Serialization;
	using System.Windows;
	using System.Windows.Markup;
	using System.Windows.Controls;
	using System.Windows.Media.Animation;
	using DevExpress.Xpf.TypedStyles;

	[EditorBrowsable(EditorBrowsableState.Never)]
	public class PGToggleButtonStyle : System.Windows.Controls.Primitives.TypedStyles.ToggleButtonStyle {
		/// <summary>
		/// Overriding the target type is the only change from ToggleButtonStyle. This class
		/// declares no setter properties of its own, so the ones it offers are those of its base.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PGToggleButton);
		}
	}
	/// <summary>
	/// Adds no members, so it behaves exactly like ToggleButtonTriggerExtension under its own type
	/// name.
	/// </summary>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class PGToggleButtonTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ToggleButtonTriggerExtension {
	}


}
