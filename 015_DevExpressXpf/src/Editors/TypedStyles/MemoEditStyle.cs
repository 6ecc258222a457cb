/*
 * Maps six MemoEdit behavior properties onto typed CLR properties for two targets: the MemoEdit
 * editor and MemoEditSettings. The six cover accepting Return and Tab, horizontal and vertical
 * scrollbar visibility, text wrapping and icon display. Each target gets a style class and a
 * trigger extension. The style's getters call GetValue<T> with the dependency property and owner
 * type, its setters call SetValue, and it adds MarkupExtension-valued _Source twins through
 * GetSource_ and SetSource. The trigger extension repeats the typed properties without _Source
 * twins or a GetTargetType override. The style classes for MemoEditPropertyProvider and
 * MemoEditStyleSettings only override GetTargetType, and their trigger extensions declare nothing.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
    /// <summary>
    /// Inherits from PopupBaseEditStyle and adds only the six memo properties with their _Source
    /// twins. All other editor properties come from the base chain.
    /// </summary>
    public class MemoEditStyle : PopupBaseEditStyle {
        /// <summary>
        /// Returns MemoEdit, the same type passed as owner to every GetValue call in this class and
        /// the owner of every dependency property it uses.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MemoEdit); }
        /// <summary>
        /// Category("Behavior") is the System.ComponentModel grouping attribute and appears on all
        /// six properties and their twins. The getter passes MemoAcceptsReturnProperty and
        /// typeof(MemoEdit) to GetValue&lt;bool&gt;, and the setter forwards the value unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsReturn"), Category("Behavior")]
        public bool MemoAcceptsReturn { get { return this.GetValue<bool>(MemoEdit.MemoAcceptsReturnProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoAcceptsReturnProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsTab"), Category("Behavior")]
        public bool MemoAcceptsTab { get { return this.GetValue<bool>(MemoEdit.MemoAcceptsTabProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoAcceptsTabProperty, value); } }
        /// <summary>
        /// This property and MemoVerticalScrollBarVisibility are two separate dependency properties
        /// of the standard WPF ScrollBarVisibility enum, so each axis is set on its own.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoHorizontalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEdit.MemoHorizontalScrollBarVisibilityProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoHorizontalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// Example: assigning TextWrapping.Wrap calls SetValue(MemoEdit.MemoTextWrappingProperty,
        /// Wrap). Reading it back calls GetValue&lt;TextWrapping&gt; with that same property and
        /// typeof(MemoEdit).
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoTextWrapping"), Category("Behavior")]
        public TextWrapping MemoTextWrapping { get { return this.GetValue<TextWrapping>(MemoEdit.MemoTextWrappingProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoTextWrappingProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoVerticalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEdit.MemoVerticalScrollBarVisibilityProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoVerticalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// ShowIcon is keyed on MemoEdit.ShowIconProperty as referenced through MemoEdit, and that
        /// is the key both the value and the ShowIcon_Source twin use.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEdit), "ShowIcon"), Category("Behavior")]
        public bool ShowIcon { get { return this.GetValue<bool>(MemoEdit.ShowIconProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.ShowIconProperty, value); } }

        #region DXTypedSourceProperties
		/// <summary>
		/// Each _Source entry uses the same MemoEdit dependency property and the same attributes as
		/// its value property above. A value and a MarkupExtension source for one property
		/// therefore share a key.
		/// </summary>
		[DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsReturn"), Category("Behavior")]
		public MarkupExtension MemoAcceptsReturn_Source { get { return GetSource_(MemoEdit.MemoAcceptsReturnProperty); } set { SetSource(MemoEdit.MemoAcceptsReturnProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsTab"), Category("Behavior")]
		public MarkupExtension MemoAcceptsTab_Source { get { return GetSource_(MemoEdit.MemoAcceptsTabProperty); } set { SetSource(MemoEdit.MemoAcceptsTabProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEdit), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
		public MarkupExtension MemoHorizontalScrollBarVisibility_Source { get { return GetSource_(MemoEdit.MemoHorizontalScrollBarVisibilityProperty); } set { SetSource(MemoEdit.MemoHorizontalScrollBarVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEdit), "MemoTextWrapping"), Category("Behavior")]
		public MarkupExtension MemoTextWrapping_Source { get { return GetSource_(MemoEdit.MemoTextWrappingProperty); } set { SetSource(MemoEdit.MemoTextWrappingProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEdit), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
		public MarkupExtension MemoVerticalScrollBarVisibility_Source { get { return GetSource_(MemoEdit.MemoVerticalScrollBarVisibilityProperty); } set { SetSource(MemoEdit.MemoVerticalScrollBarVisibilityProperty, value); } }
		/// <summary>
		/// Last of the six twins; the list runs in the same order as the value properties.
		/// </summary>
		[DXTypedStyleDescription(typeof(MemoEdit), "ShowIcon"), Category("Behavior")]
		public MarkupExtension ShowIcon_Source { get { return GetSource_(MemoEdit.ShowIconProperty); } set { SetSource(MemoEdit.ShowIconProperty, value); } }
        #endregion
    }
    /// <summary>
    /// Carries the same six typed properties as MemoEditStyle with identical getters, setters and
    /// attributes, but has no _Source twins and no GetTargetType override. Any target-type handling
    /// comes from PopupBaseEditTriggerExtension.
    /// </summary>
    public class MemoEditTriggerExtension : PopupBaseEditTriggerExtension {
        /// <summary>
        /// Uses the same MemoEdit dependency property and owner type as the matching MemoEditStyle
        /// property, so a trigger value and a style value for the same member share one key.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsReturn"), Category("Behavior")]
        public bool MemoAcceptsReturn { get { return this.GetValue<bool>(MemoEdit.MemoAcceptsReturnProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoAcceptsReturnProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoAcceptsTab"), Category("Behavior")]
        public bool MemoAcceptsTab { get { return this.GetValue<bool>(MemoEdit.MemoAcceptsTabProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoAcceptsTabProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoHorizontalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEdit.MemoHorizontalScrollBarVisibilityProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoHorizontalScrollBarVisibilityProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoTextWrapping"), Category("Behavior")]
        public TextWrapping MemoTextWrapping { get { return this.GetValue<TextWrapping>(MemoEdit.MemoTextWrappingProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoTextWrappingProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoVerticalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEdit.MemoVerticalScrollBarVisibilityProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.MemoVerticalScrollBarVisibilityProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEdit), "ShowIcon"), Category("Behavior")]
        public bool ShowIcon { get { return this.GetValue<bool>(MemoEdit.ShowIconProperty, typeof(MemoEdit)); } set { SetValue(MemoEdit.ShowIconProperty, value); } }
    }
    /// <summary>
    /// Adds no properties of its own; every settable member is inherited from
    /// PopupBaseEditPropertyProviderStyle, and this class only retargets the style.
    /// </summary>
    public class MemoEditPropertyProviderStyle : PopupBaseEditPropertyProviderStyle {
        /// <summary>
        /// Returns MemoEditPropertyProvider, so none of the MemoEdit properties declared above
        /// appear on this style.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MemoEditPropertyProvider); }
    }
    /// <summary>
    /// Empty: everything comes from PopupBaseEditPropertyProviderTriggerExtension.
    /// </summary>
    public class MemoEditPropertyProviderTriggerExtension : PopupBaseEditPropertyProviderTriggerExtension {
    }
    /// <summary>
    /// Like the property-provider style, this adds no properties and only supplies a target type.
    /// </summary>
    public class MemoEditStyleSettingsStyle : PopupBaseEditStyleSettingsStyle {
        /// <summary>
        /// Returns MemoEditStyleSettings as the target type.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MemoEditStyleSettings); }
    }
    /// <summary>
    /// Empty: everything comes from PopupBaseEditStyleSettingsTriggerExtension.
    /// </summary>
    public class MemoEditStyleSettingsTriggerExtension : PopupBaseEditStyleSettingsTriggerExtension {
    }
}
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    /// <summary>
    /// Mirrors MemoEditStyle member for member, but every key and owner type is MemoEditSettings
    /// instead of MemoEdit. A value set here goes to a different dependency property from the
    /// same-named member on MemoEditStyle.
    /// </summary>
    public class MemoEditSettingsStyle : PopupBaseEditSettingsStyle {
        /// <summary>
        /// Returns MemoEditSettings, the owner type passed to every GetValue call in this class.
        /// </summary>
        protected override Type GetTargetType() { return typeof(MemoEditSettings); }
        /// <summary>
        /// The getter passes MemoEditSettings.MemoAcceptsReturnProperty and
        /// typeof(MemoEditSettings) to GetValue&lt;bool&gt;, and the setter forwards the value to
        /// SetValue unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsReturn"), Category("Behavior")]
        public bool MemoAcceptsReturn { get { return this.GetValue<bool>(MemoEditSettings.MemoAcceptsReturnProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoAcceptsReturnProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsTab"), Category("Behavior")]
        public bool MemoAcceptsTab { get { return this.GetValue<bool>(MemoEditSettings.MemoAcceptsTabProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoAcceptsTabProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoHorizontalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// Example: assigning TextWrapping.NoWrap calls
        /// SetValue(MemoEditSettings.MemoTextWrappingProperty, NoWrap), not the MemoEdit property
        /// of the same name.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoTextWrapping"), Category("Behavior")]
        public TextWrapping MemoTextWrapping { get { return this.GetValue<TextWrapping>(MemoEditSettings.MemoTextWrappingProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoTextWrappingProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoVerticalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "ShowIcon"), Category("Behavior")]
        public bool ShowIcon { get { return this.GetValue<bool>(MemoEditSettings.ShowIconProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.ShowIconProperty, value); } }

        #region DXTypedSourceProperties
		/// <summary>
		/// Each twin stores a MarkupExtension through GetSource_ and SetSource under the same
		/// MemoEditSettings dependency property as its value property, in the same order.
		/// </summary>
		[DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsReturn"), Category("Behavior")]
		public MarkupExtension MemoAcceptsReturn_Source { get { return GetSource_(MemoEditSettings.MemoAcceptsReturnProperty); } set { SetSource(MemoEditSettings.MemoAcceptsReturnProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsTab"), Category("Behavior")]
		public MarkupExtension MemoAcceptsTab_Source { get { return GetSource_(MemoEditSettings.MemoAcceptsTabProperty); } set { SetSource(MemoEditSettings.MemoAcceptsTabProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEditSettings), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
		public MarkupExtension MemoHorizontalScrollBarVisibility_Source { get { return GetSource_(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty); } set { SetSource(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEditSettings), "MemoTextWrapping"), Category("Behavior")]
		public MarkupExtension MemoTextWrapping_Source { get { return GetSource_(MemoEditSettings.MemoTextWrappingProperty); } set { SetSource(MemoEditSettings.MemoTextWrappingProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEditSettings), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
		public MarkupExtension MemoVerticalScrollBarVisibility_Source { get { return GetSource_(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty); } set { SetSource(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty, value); } }
		[DXTypedStyleDescription(typeof(MemoEditSettings), "ShowIcon"), Category("Behavior")]
		public MarkupExtension ShowIcon_Source { get { return GetSource_(MemoEditSettings.ShowIconProperty); } set { SetSource(MemoEditSettings.ShowIconProperty, value); } }
        #endregion
    }
    /// <summary>
    /// Same six typed properties as MemoEditSettingsStyle, keyed on MemoEditSettings, without
    /// _Source twins or a GetTargetType override.
    /// </summary>
    public class MemoEditSettingsTriggerExtension : PopupBaseEditSettingsTriggerExtension {
        /// <summary>
        /// Shares its key with MemoEditSettingsStyle.MemoAcceptsReturn, not with the MemoEdit
        /// trigger extension's property of the same name.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsReturn"), Category("Behavior")]
        public bool MemoAcceptsReturn { get { return this.GetValue<bool>(MemoEditSettings.MemoAcceptsReturnProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoAcceptsReturnProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoAcceptsTab"), Category("Behavior")]
        public bool MemoAcceptsTab { get { return this.GetValue<bool>(MemoEditSettings.MemoAcceptsTabProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoAcceptsTabProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoHorizontalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoHorizontalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoHorizontalScrollBarVisibilityProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoTextWrapping"), Category("Behavior")]
        public TextWrapping MemoTextWrapping { get { return this.GetValue<TextWrapping>(MemoEditSettings.MemoTextWrappingProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoTextWrappingProperty, value); } }
        [DXTypedStyleDescription(typeof(MemoEditSettings), "MemoVerticalScrollBarVisibility"), Category("Behavior")]
        public ScrollBarVisibility MemoVerticalScrollBarVisibility { get { return this.GetValue<ScrollBarVisibility>(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.MemoVerticalScrollBarVisibilityProperty, value); } }
        /// <summary>
        /// Last property; the six here match, in name, type, key and order, the value properties of
        /// MemoEditSettingsStyle.
        /// </summary>
        [DXTypedStyleDescription(typeof(MemoEditSettings), "ShowIcon"), Category("Behavior")]
        public bool ShowIcon { get { return this.GetValue<bool>(MemoEditSettings.ShowIconProperty, typeof(MemoEditSettings)); } set { SetValue(MemoEditSettings.ShowIconProperty, value); } }
    }
}
