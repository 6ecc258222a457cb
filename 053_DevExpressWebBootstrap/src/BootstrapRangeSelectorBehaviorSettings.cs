/*
 * Holds the interaction options of a Bootstrap range selector: slider swapping, animation, when
 * the value-changed handler runs, manual range selection, click-to-move and snapping to ticks.
 * Each property is marked JsonBasicProperty and kept in the inherited property store under its own
 * name. Getter and setter pass the same default, which matches the DefaultValue attribute, so all
 * three must change together. Assign copies all six values from another instance of this type
 * after the base copy.
 */
using System.ComponentModel;
using System.Security.Permissions;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using System.Web;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.Routing;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRangeSelectorBehaviorSettings : JsonProperties {
		internal const RangeSelectorCallValueChanged DefaultCallValueChanged = RangeSelectorCallValueChanged.OnMovingComplete;
		public BootstrapRangeSelectorBehaviorSettings(IPropertiesOwner owner)
			: base(owner) {
		}
		[JsonBasicProperty, AutoFormatDisable, NotifyParentProperty(true), DefaultValue(true),
		 Description("Specifies whether sliders automatically swap once one slider crosses over another.")]
		public bool AllowSlidersSwap {
			// The key string and default are repeated in getter and setter. If the keys differ,
			// reads never see written values and fall back to true.
			get { return GetBoolProperty("AllowSlidersSwap", true); }
			set { SetBoolProperty("AllowSlidersSwap", true, value); }
		}
		[DefaultValue(true), NotifyParentProperty(true), AutoFormatDisable, JsonBasicProperty,
		 Description("Specifies whether the chart series and the sliders animation is enabled.")]
		public bool AnimationEnabled {
			get { return GetBoolProperty("AnimationEnabled", true); }
			set { SetBoolProperty("AnimationEnabled", true, value); }
		}
		[NotifyParentProperty(true), AutoFormatDisable, Localizable(false), JsonBasicProperty,
		 DefaultValue(DefaultCallValueChanged),
		 Description("Specifies the value defining when to call the BootstrapRangeSelector.ValueChanged event's handler.")]
		public RangeSelectorCallValueChanged CallValueChanged {
			// The store returns a general enum value that is cast back to
			// RangeSelectorCallValueChanged. Until a value is set, the getter yields
			// OnMovingComplete.
			get { return (RangeSelectorCallValueChanged)GetEnumProperty("CallValueChanged", RangeSelectorCallValueChanged.OnMovingComplete); }
			set { SetEnumProperty("CallValueChanged", RangeSelectorCallValueChanged.OnMovingComplete, value); }
		}
		[AutoFormatDisable, JsonBasicProperty, DefaultValue(true), NotifyParentProperty(true),
		 Description("Specifies whether an end-user can specify the range by selecting it with a mouse, not sliders.")]
		public bool ManualRangeSelectionEnabled {
			get { return GetBoolProperty("ManualRangeSelectionEnabled", true); }
			set { SetBoolProperty("ManualRangeSelectionEnabled", true, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), DefaultValue(true), JsonBasicProperty,
		 Description("Specifies whether an end-user can shift the selected range to the required position by clicking a new position.")]
		public bool MoveSelectedRangeByClick {
			get { return GetBoolProperty("MoveSelectedRangeByClick", true); }
			set { SetBoolProperty("MoveSelectedRangeByClick", true, value); }
		}
		[AutoFormatDisable, NotifyParentProperty(true), JsonBasicProperty, DefaultValue(true),
		 Description("Specifies whether a slider automatically moves to the nearest tick once the slider position is changed.")]
		public bool SnapToTicks {
			get { return GetBoolProperty("SnapToTicks", true); }
			set { SetBoolProperty("SnapToTicks", true, value); }
		}
		/// <summary>
		/// Calls the base Assign first. A source of another type, or null, makes the cast yield
		/// null, so only the base part is copied. Each value goes through its public setter.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			var src = source as BootstrapRangeSelectorBehaviorSettings;
			if(src != null) {
				AllowSlidersSwap = src.AllowSlidersSwap;
				AnimationEnabled = src.AnimationEnabled;
				CallValueChanged = src.CallValueChanged;
				ManualRangeSelectionEnabled = src.ManualRangeSelectionEnabled;
				MoveSelectedRangeByClick = src.MoveSelectedRangeByClick;
				SnapToTicks = src.SnapToTicks;
			}
		}
	}
}
