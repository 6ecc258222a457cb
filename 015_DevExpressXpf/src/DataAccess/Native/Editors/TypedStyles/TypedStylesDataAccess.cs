/*
 * Exposes dependency properties of three data-access controls (ChooseEFStoredProceduresEditor,
 * ReportParameterPropertyGridControl, ConditionControl) as strongly typed CLR properties for use
 * in styles and triggers. Each control gets a pair of classes: a ControlStyle subclass whose
 * GetTargetType names the control, and a ControlTriggerExtension subclass. Every getter passes the
 * control's static dependency-property field and the control's type to the inherited GetValue<T>,
 * and every setter passes the same field and the value to SetValue, so these classes keep no state
 * of their own. The style classes also have a MarkupExtension-typed "_Source" twin for each
 * property, routed through GetSource_ and SetSource, and the trigger classes have none.
 */
namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
	using DevExpress.Data;
	using DevExpress.Data.Filtering;
	using DevExpress.DataAccess.Wizard.Views;
	using DevExpress.Xpf.TypedStyles;
	using System;
	using System.Collections.Generic;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Markup;

	/// <summary>
	/// Declares no members of its own, so every trigger property it offers comes from
	/// DiagramContainerTriggerExtension, which targets DiagramContainer dependency properties. Any
	/// member added here would appear only on this master-detail variant.
	/// </summary>
	public class MasterDetailQueryDiagramContainerTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.DiagramContainerTriggerExtension {

	}

	/// <summary>
	/// A typed style for ChooseEFStoredProceduresEditor that covers two properties, EditValue and
	/// ItemsSource. Each has a plain-value property and a MarkupExtension "_Source" property, and
	/// both members of a pair address the same dependency property.
	/// </summary>
	public class ChooseEFStoredProceduresEditorStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Ties this style to ChooseEFStoredProceduresEditor. The dependency-property fields used
		/// below are all declared on that type, so a different target type here would leave them
		/// mismatched.
		/// </summary>
		protected override Type GetTargetType() { return typeof(ChooseEFStoredProceduresEditor); }
		/// <summary>
		/// The description attribute pairs the CLR property with the control type and the
		/// property's name as a string. The string must match the property it describes, here
		/// EditValue.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "EditValue")]

		public List<object> EditValue {
			// The getter reads through the inherited GetValue<T> with the control's
			// EditValueProperty field and owner type. The type argument List<object> has to agree
			// with the property type, or the read value cannot be cast.
			get { return this.GetValue<List<object>>(ChooseEFStoredProceduresEditor.EditValueProperty, typeof(ChooseEFStoredProceduresEditor)); }
			set { SetValue(ChooseEFStoredProceduresEditor.EditValueProperty, value); }
		}
		/// <summary>
		/// This attribute repeats the description used on EditValue, which marks this member as the
		/// markup-extension form of the same property rather than a separate one.
		/// </summary>
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "EditValue")]

		public MarkupExtension EditValue_Source {
			// The getter and setter hand EditValueProperty to GetSource_ and SetSource instead of
			// GetValue and SetValue, so a MarkupExtension can be stored as the source for
			// EditValue in place of a literal value.
			get { return GetSource_(ChooseEFStoredProceduresEditor.EditValueProperty); }
			set { SetSource(ChooseEFStoredProceduresEditor.EditValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "ItemsSource")]

		public IEnumerable<StoredProcedureViewInfo> ItemsSource {
			get { return this.GetValue<IEnumerable<StoredProcedureViewInfo>>(ChooseEFStoredProceduresEditor.ItemsSourceProperty, typeof(ChooseEFStoredProceduresEditor)); }
			set { SetValue(ChooseEFStoredProceduresEditor.ItemsSourceProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "ItemsSource")]

		public MarkupExtension ItemsSource_Source {
			get { return GetSource_(ChooseEFStoredProceduresEditor.ItemsSourceProperty); }
			set { SetSource(ChooseEFStoredProceduresEditor.ItemsSourceProperty, value); }
		}
	}
	/// <summary>
	/// The trigger counterpart to ChooseEFStoredProceduresEditorStyle. It exposes the same
	/// EditValue and ItemsSource properties through the same GetValue/SetValue forwarding, but has
	/// no MarkupExtension "_Source" twins.
	/// </summary>
	public class ChooseEFStoredProceduresEditorTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "EditValue")]

		public List<object> EditValue {
			get { return this.GetValue<List<object>>(ChooseEFStoredProceduresEditor.EditValueProperty, typeof(ChooseEFStoredProceduresEditor)); }
			set { SetValue(ChooseEFStoredProceduresEditor.EditValueProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ChooseEFStoredProceduresEditor), "ItemsSource")]

		public IEnumerable<StoredProcedureViewInfo> ItemsSource {
			// ItemsSource is typed as IEnumerable<StoredProcedureViewInfo>, and that same type is
			// passed to GetValue<T> so the read value comes back as the property's declared type.
			get { return this.GetValue<IEnumerable<StoredProcedureViewInfo>>(ChooseEFStoredProceduresEditor.ItemsSourceProperty, typeof(ChooseEFStoredProceduresEditor)); }
			set { SetValue(ChooseEFStoredProceduresEditor.ItemsSourceProperty, value); }
		}
	}

	/// <summary>
	/// A style for ReportParameterPropertyGridControl with a single property, ReportParameter of
	/// type IParameter, plus its MarkupExtension twin. Both read and write
	/// ReportParameterPropertyGridControl.ReportParameterProperty.
	/// </summary>
	public class ReportParameterPropertyGridControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() { return typeof(ReportParameterPropertyGridControl); }
		[DXTypedStyleDescription(typeof(ReportParameterPropertyGridControl), "ReportParameter")]

		public IParameter ReportParameter {
			get { return this.GetValue<IParameter>(ReportParameterPropertyGridControl.ReportParameterProperty, typeof(ReportParameterPropertyGridControl)); }
			set { SetValue(ReportParameterPropertyGridControl.ReportParameterProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ReportParameterPropertyGridControl), "ReportParameter")]

		public MarkupExtension ReportParameter_Source {
			get { return GetSource_(ReportParameterPropertyGridControl.ReportParameterProperty); }
			set { SetSource(ReportParameterPropertyGridControl.ReportParameterProperty, value); }
		}
	}
	/// <summary>
	/// The trigger counterpart for ReportParameterPropertyGridControl. It offers only the plain
	/// IParameter property, with no markup-extension form.
	/// </summary>
	public class ReportParameterPropertyGridControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ReportParameterPropertyGridControl), "ReportParameter")]

		public IParameter ReportParameter {
			get { return this.GetValue<IParameter>(ReportParameterPropertyGridControl.ReportParameterProperty, typeof(ReportParameterPropertyGridControl)); }
			set { SetValue(ReportParameterPropertyGridControl.ReportParameterProperty, value); }
		}
	}

	/// <summary>
	/// A style for ConditionControl covering eight properties. They are two flags
	/// (AllowChangeMasterTable, AllowChangeOperatorType), four strings for the left and right table
	/// and column, the BinaryOperatorType OperatorType, and the Tables dictionary. Each comes with
	/// a "_Source" twin. The menu-item properties found on ConditionControlTriggerExtension have no
	/// counterpart in this class.
	/// </summary>
	public class ConditionControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() { return typeof(ConditionControl); }
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeMasterTable")]

		public Boolean AllowChangeMasterTable {
			// GetValue<Boolean> returns a value type here, so the getter yields a bool even when
			// the style sets nothing. That differs from the string and collection properties
			// below.
			get { return this.GetValue<Boolean>(ConditionControl.AllowChangeMasterTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.AllowChangeMasterTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeMasterTable")]

		public MarkupExtension AllowChangeMasterTable_Source {
			get { return GetSource_(ConditionControl.AllowChangeMasterTableProperty); }
			set { SetSource(ConditionControl.AllowChangeMasterTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeOperatorType")]

		public Boolean AllowChangeOperatorType {
			get { return this.GetValue<Boolean>(ConditionControl.AllowChangeOperatorTypeProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.AllowChangeOperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeOperatorType")]

		public MarkupExtension AllowChangeOperatorType_Source {
			get { return GetSource_(ConditionControl.AllowChangeOperatorTypeProperty); }
			set { SetSource(ConditionControl.AllowChangeOperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftColumn")]

		public String LeftColumn {
			get { return this.GetValue<String>(ConditionControl.LeftColumnProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftColumn")]

		public MarkupExtension LeftColumn_Source {
			get { return GetSource_(ConditionControl.LeftColumnProperty); }
			set { SetSource(ConditionControl.LeftColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftTable")]

		public String LeftTable {
			get { return this.GetValue<String>(ConditionControl.LeftTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftTable")]

		public MarkupExtension LeftTable_Source {
			get { return GetSource_(ConditionControl.LeftTableProperty); }
			set { SetSource(ConditionControl.LeftTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "OperatorType")]

		public BinaryOperatorType OperatorType {
			// OperatorType uses BinaryOperatorType from DevExpress.Data.Filtering, and the same
			// enum type is the GetValue<T> argument, so the read value converts straight to the
			// property's type.
			get { return this.GetValue<BinaryOperatorType>(ConditionControl.OperatorTypeProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.OperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "OperatorType")]

		public MarkupExtension OperatorType_Source {
			get { return GetSource_(ConditionControl.OperatorTypeProperty); }
			set { SetSource(ConditionControl.OperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightColumn")]

		public String RightColumn {
			get { return this.GetValue<String>(ConditionControl.RightColumnProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightColumn")]

		public MarkupExtension RightColumn_Source {
			get { return GetSource_(ConditionControl.RightColumnProperty); }
			set { SetSource(ConditionControl.RightColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightTable")]

		public String RightTable {
			get { return this.GetValue<String>(ConditionControl.RightTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightTable")]

		public MarkupExtension RightTable_Source {
			get { return GetSource_(ConditionControl.RightTableProperty); }
			set { SetSource(ConditionControl.RightTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "Tables")]

		public IDictionary<String, IEnumerable<String>> Tables {
			// Tables is an IDictionary from string keys to sequences of strings. The whole
			// dictionary is passed through SetValue as one value, and nothing in this class
			// copies, merges or validates its entries.
			get { return this.GetValue<IDictionary<String, IEnumerable<String>>>(ConditionControl.TablesProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.TablesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "Tables")]

		public MarkupExtension Tables_Source {
			get { return GetSource_(ConditionControl.TablesProperty); }
			set { SetSource(ConditionControl.TablesProperty, value); }
		}
	}
	/// <summary>
	/// The trigger counterpart to ConditionControlStyle. It repeats the eight ConditionControl
	/// properties without "_Source" twins and adds five menu-item properties that the style class
	/// does not expose.
	/// </summary>
	public class ConditionControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeMasterTable")]

		public Boolean AllowChangeMasterTable {
			get { return this.GetValue<Boolean>(ConditionControl.AllowChangeMasterTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.AllowChangeMasterTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "AllowChangeOperatorType")]

		public Boolean AllowChangeOperatorType {
			get { return this.GetValue<Boolean>(ConditionControl.AllowChangeOperatorTypeProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.AllowChangeOperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftColumn")]

		public String LeftColumn {
			get { return this.GetValue<String>(ConditionControl.LeftColumnProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftTable")]

		public String LeftTable {
			get { return this.GetValue<String>(ConditionControl.LeftTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "OperatorType")]

		public BinaryOperatorType OperatorType {
			get { return this.GetValue<BinaryOperatorType>(ConditionControl.OperatorTypeProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.OperatorTypeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightColumn")]

		public String RightColumn {
			get { return this.GetValue<String>(ConditionControl.RightColumnProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightColumnProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightTable")]

		public String RightTable {
			get { return this.GetValue<String>(ConditionControl.RightTableProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightTableProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "Tables")]

		public IDictionary<String, IEnumerable<String>> Tables {
			get { return this.GetValue<IDictionary<String, IEnumerable<String>>>(ConditionControl.TablesProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.TablesProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftColumnMenuItems")]

		public IEnumerable<ConditionMenuItem<String>> LeftColumnMenuItems {
			// LeftColumnMenuItems and the three other string menu-item properties below are typed
			// IEnumerable<ConditionMenuItem<String>>. They forward to their own
			// dependency-property fields on ConditionControl, separate from the LeftColumn-style
			// value properties above.
			get { return this.GetValue<IEnumerable<ConditionMenuItem<String>>>(ConditionControl.LeftColumnMenuItemsProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftColumnMenuItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "LeftTableMenuItems")]

		public IEnumerable<ConditionMenuItem<String>> LeftTableMenuItems {
			get { return this.GetValue<IEnumerable<ConditionMenuItem<String>>>(ConditionControl.LeftTableMenuItemsProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.LeftTableMenuItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "OperatorTypeMenuItems")]

		public IEnumerable<ConditionMenuItem<BinaryOperatorType>> OperatorTypeMenuItems {
			// OperatorTypeMenuItems is the one menu-item property whose items carry
			// BinaryOperatorType instead of String, which matches the type of the OperatorType
			// property.
			get { return this.GetValue<IEnumerable<ConditionMenuItem<BinaryOperatorType>>>(ConditionControl.OperatorTypeMenuItemsProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.OperatorTypeMenuItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightColumnMenuItems")]

		public IEnumerable<ConditionMenuItem<String>> RightColumnMenuItems {
			get { return this.GetValue<IEnumerable<ConditionMenuItem<String>>>(ConditionControl.RightColumnMenuItemsProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightColumnMenuItemsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(ConditionControl), "RightTableMenuItems")]

		public IEnumerable<ConditionMenuItem<String>> RightTableMenuItems {
			get { return this.GetValue<IEnumerable<ConditionMenuItem<String>>>(ConditionControl.RightTableMenuItemsProperty, typeof(ConditionControl)); }
			set { SetValue(ConditionControl.RightTableMenuItemsProperty, value); }
		}
	}

}
