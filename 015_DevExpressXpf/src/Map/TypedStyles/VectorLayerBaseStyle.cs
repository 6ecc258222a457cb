/*
 * Exposes the shared dependency properties of vector layers as strongly typed CLR properties on a
 * style and on a trigger extension, so values assigned to them are type-checked. Every getter
 * calls the GetValue<T> extension with a VectorLayerBase dependency property and the
 * VectorLayerBase owner type, and every setter passes the same dependency property to SetValue.
 * The style pairs each value with a _Source member that holds a MarkupExtension for that same
 * property through GetSource_ and SetSource. The trigger class carries only the typed values.
 * Layer-specific styles inherit every member here and override GetTargetType.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Map.TypedStyles {
	/// <summary>
	/// InformationLayerStyle and VectorLayerStyle both derive from this class. Each inherits every
	/// member below and returns its own layer type from GetTargetType.
	/// </summary>
	public class VectorLayerBaseStyle : LayerBaseStyle {
		/// <summary>
		/// Reports VectorLayerBase as the type the style applies to. Subclasses replace this, so
		/// only a style built directly from this class targets the base layer type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(VectorLayerBase);
		}
		/// <summary>
		/// Each attribute pair ties the member to the named VectorLayerBase property and files it
		/// under a property-grid category. The value and its _Source twin carry the same pair, so
		/// both land in the same group.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "AllowResetSelection")]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowResetSelection {
			// The owner type passed here is the constant VectorLayerBase rather than the style's
			// target type, so the same getter serves every subclass unchanged.
			get { return this.GetValue<bool>(VectorLayerBase.AllowResetSelectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.AllowResetSelectionProperty, value); }
		}
		
		/// <summary>
		/// _Source form of AllowResetSelection: it accepts a MarkupExtension, such as a binding or
		/// a resource reference, in place of a literal bool, and stores it against the same
		/// dependency property as the typed member.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "AllowResetSelection")]
		public System.Windows.Markup.MarkupExtension AllowResetSelection_Source {
			get { return GetSource_(VectorLayerBase.AllowResetSelectionProperty); } 
			set { SetSource(VectorLayerBase.AllowResetSelectionProperty, value); } 
		}
		
		/// <summary>
		/// Category and description attributes appear in either order across these members. The
		/// order in which C# attributes are written has no meaning, so the swap changes nothing.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableHighlighting")]
		public bool EnableHighlighting {
			get { return this.GetValue<bool>(VectorLayerBase.EnableHighlightingProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.EnableHighlightingProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableHighlighting")]
		public System.Windows.Markup.MarkupExtension EnableHighlighting_Source {
			get { return GetSource_(VectorLayerBase.EnableHighlightingProperty); } 
			set { SetSource(VectorLayerBase.EnableHighlightingProperty, value); } 
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableSelection")]
		[System.ComponentModel.Category("Behavior")]
		public bool EnableSelection {
			get { return this.GetValue<bool>(VectorLayerBase.EnableSelectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.EnableSelectionProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableSelection")]
		public System.Windows.Markup.MarkupExtension EnableSelection_Source {
			get { return GetSource_(VectorLayerBase.EnableSelectionProperty); } 
			set { SetSource(VectorLayerBase.EnableSelectionProperty, value); } 
		}
		
		/// <summary>
		/// Same value-plus-_Source pattern as the members above, under the Behavior category,
		/// backed by IncreaseItemZIndexInInteractionProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "IncreaseItemZIndexInInteraction")]
		[System.ComponentModel.Category("Behavior")]
		public bool IncreaseItemZIndexInInteraction {
			get { return this.GetValue<bool>(VectorLayerBase.IncreaseItemZIndexInInteractionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.IncreaseItemZIndexInInteractionProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "IncreaseItemZIndexInInteraction")]
		[System.ComponentModel.Category("Behavior")]
		public System.Windows.Markup.MarkupExtension IncreaseItemZIndexInInteraction_Source {
			get { return GetSource_(VectorLayerBase.IncreaseItemZIndexInInteractionProperty); } 
			set { SetSource(VectorLayerBase.IncreaseItemZIndexInInteractionProperty, value); } 
		}
		
		/// <summary>
		/// Obsolete with error set to true, so any C# code that references this member fails to
		/// compile. Browsable(false) hides it from the property grid, and EditorBrowsable Never
		/// hides it from IntelliSense. The accessors still forward to InitialMapSizeProperty.
		/// </summary>
		[System.Obsolete("The VectorLayerBase.InitialMapSize is obsolete use the MapControl.InitialMapSize instead.", true)]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "InitialMapSize")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		public System.Windows.Size InitialMapSize {
			get { return this.GetValue<System.Windows.Size>(VectorLayerBase.InitialMapSizeProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.InitialMapSizeProperty, value); }
		}
		
		/// <summary>
		/// The _Source twin carries the same error-level obsolescence, so neither form of
		/// InitialMapSize can be used from code.
		/// </summary>
		[System.Obsolete("The VectorLayerBase.InitialMapSize is obsolete use the MapControl.InitialMapSize instead.", true)]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "InitialMapSize")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		public System.Windows.Markup.MarkupExtension InitialMapSize_Source {
			get { return GetSource_(VectorLayerBase.InitialMapSizeProperty); } 
			set { SetSource(VectorLayerBase.InitialMapSizeProperty, value); } 
		}
		
		/// <summary>
		/// Obsolete with error set to false, so references only raise a compiler warning and styles
		/// that set MapProjection still build. It is hidden from designers the same way as
		/// InitialMapSize.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "MapProjection")]
		[System.Obsolete("The VectorLayerBase.MapProjection property is obsolete now. Use the ((GeoMapCoordinateSystem)MapControl.CoordinateSystem).Projection property instead.", false)]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		public ProjectionBase MapProjection {
			get { return this.GetValue<ProjectionBase>(VectorLayerBase.MapProjectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.MapProjectionProperty, value); }
		}
		
		/// <summary>
		/// Same warning-level obsolescence and hiding as the typed MapProjection member; only the
		/// attribute order differs.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The VectorLayerBase.MapProjection property is obsolete now. Use the ((GeoMapCoordinateSystem)MapControl.CoordinateSystem).Projection property instead.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "MapProjection")]
		public System.Windows.Markup.MarkupExtension MapProjection_Source {
			get { return GetSource_(VectorLayerBase.MapProjectionProperty); } 
			set { SetSource(VectorLayerBase.MapProjectionProperty, value); } 
		}
		
		/// <summary>
		/// Has no Category attribute, so this and the remaining members appear uncategorized in a
		/// property grid, outside the Behavior group.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItem")]
		public object SelectedItem {
			// Typed as object, so the getter and setter impose no item type. Whatever is stored on
			// SelectedItemProperty is passed through as is.
			get { return this.GetValue<object>(VectorLayerBase.SelectedItemProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.SelectedItemProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItem")]
		public System.Windows.Markup.MarkupExtension SelectedItem_Source {
			get { return GetSource_(VectorLayerBase.SelectedItemProperty); } 
			set { SetSource(VectorLayerBase.SelectedItemProperty, value); } 
		}
		
		/// <summary>
		/// Typed as the non-generic IList, so any list implementation fits, and the getter returns
		/// it without an element type.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItems")]
		public System.Collections.IList SelectedItems {
			get { return this.GetValue<System.Collections.IList>(VectorLayerBase.SelectedItemsProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.SelectedItemsProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItems")]
		public System.Windows.Markup.MarkupExtension SelectedItems_Source {
			get { return GetSource_(VectorLayerBase.SelectedItemsProperty); } 
			set { SetSource(VectorLayerBase.SelectedItemsProperty, value); } 
		}
		
		/// <summary>
		/// The tooltip content template and ToolTipPattern are separate dependency properties. This
		/// class sets each one on its own and does not choose between them.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipContentTemplate")]
		public System.Windows.DataTemplate ToolTipContentTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(VectorLayerBase.ToolTipContentTemplateProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipContentTemplateProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipContentTemplate")]
		public System.Windows.Markup.MarkupExtension ToolTipContentTemplate_Source {
			get { return GetSource_(VectorLayerBase.ToolTipContentTemplateProperty); } 
			set { SetSource(VectorLayerBase.ToolTipContentTemplateProperty, value); } 
		}
		
		/// <summary>
		/// Nullable&lt;bool&gt; allows three states, true, false and null. Unlike the bool getters
		/// above, this getter's type can return null.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipEnabled")]
		public System.Nullable<bool> ToolTipEnabled {
			get { return this.GetValue<System.Nullable<bool>>(VectorLayerBase.ToolTipEnabledProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipEnabledProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipEnabled")]
		public System.Windows.Markup.MarkupExtension ToolTipEnabled_Source {
			get { return GetSource_(VectorLayerBase.ToolTipEnabledProperty); } 
			set { SetSource(VectorLayerBase.ToolTipEnabledProperty, value); } 
		}
		
		/// <summary>
		/// The string is handed to SetValue unchanged, including a null or empty pattern. No
		/// validation or formatting happens in this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipPattern")]
		public string ToolTipPattern {
			get { return this.GetValue<string>(VectorLayerBase.ToolTipPatternProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipPatternProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipPattern")]
		public System.Windows.Markup.MarkupExtension ToolTipPattern_Source {
			get { return GetSource_(VectorLayerBase.ToolTipPatternProperty); } 
			set { SetSource(VectorLayerBase.ToolTipPatternProperty, value); } 
		}
		
	}
	
	/// <summary>
	/// Trigger counterpart of VectorLayerBaseStyle. It mirrors the typed values with the same
	/// dependency properties and owner type but declares no _Source members, so a markup extension
	/// cannot be assigned through this class.
	/// </summary>
	public class VectorLayerBaseTriggerExtension : LayerBaseTriggerExtension {
		
		/// <summary>
		/// Addresses the same AllowResetSelectionProperty as the style member, so a trigger and a
		/// style written with these classes name one underlying layer property.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "AllowResetSelection")]
		[System.ComponentModel.Category("Behavior")]
		public bool AllowResetSelection {
			get { return this.GetValue<bool>(VectorLayerBase.AllowResetSelectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.AllowResetSelectionProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableHighlighting")]
		public bool EnableHighlighting {
			get { return this.GetValue<bool>(VectorLayerBase.EnableHighlightingProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.EnableHighlightingProperty, value); }
		}
		
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "EnableSelection")]
		public bool EnableSelection {
			get { return this.GetValue<bool>(VectorLayerBase.EnableSelectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.EnableSelectionProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "IncreaseItemZIndexInInteraction")]
		[System.ComponentModel.Category("Behavior")]
		public bool IncreaseItemZIndexInInteraction {
			get { return this.GetValue<bool>(VectorLayerBase.IncreaseItemZIndexInInteractionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.IncreaseItemZIndexInInteractionProperty, value); }
		}
		
		/// <summary>
		/// Keeps the error-level obsolescence of the style member, so code cannot reference
		/// InitialMapSize through a trigger either.
		/// </summary>
		[System.Obsolete("The VectorLayerBase.InitialMapSize is obsolete use the MapControl.InitialMapSize instead.", true)]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "InitialMapSize")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		public System.Windows.Size InitialMapSize {
			get { return this.GetValue<System.Windows.Size>(VectorLayerBase.InitialMapSizeProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.InitialMapSizeProperty, value); }
		}
		
		/// <summary>
		/// Warning-level obsolete and hidden, matching the style's MapProjection member.
		/// </summary>
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The VectorLayerBase.MapProjection property is obsolete now. Use the ((GeoMapCoordinateSystem)MapControl.CoordinateSystem).Projection property instead.", false)]
		[DXTypedStyleDescription(typeof(VectorLayerBase), "MapProjection")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]		
		public ProjectionBase MapProjection {
			get { return this.GetValue<ProjectionBase>(VectorLayerBase.MapProjectionProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.MapProjectionProperty, value); }
		}
		
		/// <summary>
		/// SelectedItem and SelectedItems keep the object and IList types of the style members, so
		/// the values accepted here match those the style accepts.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItem")]
		public object SelectedItem {
			get { return this.GetValue<object>(VectorLayerBase.SelectedItemProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.SelectedItemProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "SelectedItems")]
		public System.Collections.IList SelectedItems {
			get { return this.GetValue<System.Collections.IList>(VectorLayerBase.SelectedItemsProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.SelectedItemsProperty, value); }
		}
		
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipContentTemplate")]
		public System.Windows.DataTemplate ToolTipContentTemplate {
			get { return this.GetValue<System.Windows.DataTemplate>(VectorLayerBase.ToolTipContentTemplateProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipContentTemplateProperty, value); }
		}
		
		/// <summary>
		/// Same three-state nullable type as the style's ToolTipEnabled, so null is also a valid
		/// value here.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipEnabled")]
		public System.Nullable<bool> ToolTipEnabled {
			get { return this.GetValue<System.Nullable<bool>>(VectorLayerBase.ToolTipEnabledProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipEnabledProperty, value); }
		}
		
		/// <summary>
		/// Last member of the trigger. Like every member above, it forwards straight to the
		/// VectorLayerBase dependency property with no extra logic.
		/// </summary>
		[DXTypedStyleDescription(typeof(VectorLayerBase), "ToolTipPattern")]
		public string ToolTipPattern {
			get { return this.GetValue<string>(VectorLayerBase.ToolTipPatternProperty, typeof(VectorLayerBase)); }
			set { SetValue(VectorLayerBase.ToolTipPatternProperty, value); }
		}
		
	}
}
