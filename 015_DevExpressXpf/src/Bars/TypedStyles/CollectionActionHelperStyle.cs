/*
 * Provides a typed style and trigger extension for CollectionActionHelper that map ActionExecuted,
 * Collection and ExtraItems to that type's dependency properties. Unlike the other styles in these
 * files, the style derives from TypedStyleBase and the trigger from TypedTriggerBaseExtension.
 * Neither overrides GetTargetType; instead, each getter passes typeof(CollectionActionHelper) to
 * GetValue itself.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// With no GetTargetType override, every member names CollectionActionHelper directly, both
    /// through its dependency property and through the type passed to GetValue.
    /// </summary>
    public class CollectionActionHelperStyle : TypedStyleBase {
        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ActionExecuted")]
        public bool ActionExecuted { get { return this.GetValue<bool>(CollectionActionHelper.ActionExecutedProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.ActionExecutedProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ActionExecuted")]
        public MarkupExtension ActionExecuted_Source { get { return GetSource_(CollectionActionHelper.ActionExecutedProperty); } set { SetSource(CollectionActionHelper.ActionExecutedProperty, value); } }

        /// <summary>
        /// The value is a WeakReference wrapper, not the collection itself. A setter must supply a
        /// WeakReference, and a reader must dereference it; its Target can be null once the
        /// collection has been garbage-collected.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionActionHelper), "Collection")]
        public WeakReference Collection { get { return this.GetValue<WeakReference>(CollectionActionHelper.CollectionProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.CollectionProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionActionHelper), "Collection")]
        public MarkupExtension Collection_Source { get { return GetSource_(CollectionActionHelper.CollectionProperty); } set { SetSource(CollectionActionHelper.CollectionProperty, value); } }

        /// <summary>
        /// Accepts any IEnumerable, and this wrapper never enumerates it, passing the reference
        /// straight to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ExtraItems")]
        public IEnumerable ExtraItems { get { return this.GetValue<IEnumerable>(CollectionActionHelper.ExtraItemsProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.ExtraItemsProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ExtraItems")]
        public MarkupExtension ExtraItems_Source { get { return GetSource_(CollectionActionHelper.ExtraItemsProperty); } set { SetSource(CollectionActionHelper.ExtraItemsProperty, value); } }
    }

    /// <summary>
    /// Trigger counterpart that holds the same three members as plain values.
    /// </summary>
    public class CollectionActionHelperTriggerExtension : TypedTriggerBaseExtension {
        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ActionExecuted")]
        public bool ActionExecuted { get { return this.GetValue<bool>(CollectionActionHelper.ActionExecutedProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.ActionExecutedProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionActionHelper), "Collection")]
        public WeakReference Collection { get { return this.GetValue<WeakReference>(CollectionActionHelper.CollectionProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.CollectionProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionActionHelper), "ExtraItems")]
        public IEnumerable ExtraItems { get { return this.GetValue<IEnumerable>(CollectionActionHelper.ExtraItemsProperty, typeof(CollectionActionHelper)); } set { SetValue(CollectionActionHelper.ExtraItemsProperty, value); } }
    }
}
