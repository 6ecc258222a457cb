/*
 * Provides a typed style and trigger extension for CollectionAction, which InsertActionStyle and
 * RemoveActionStyle extend. Both derive from the BarManagerControllerActionBase style and trigger
 * bases. They expose seven CollectionAction properties: CollectionTag, ContainerName, Element,
 * ElementName, Index, Kind and Context. The style pairs each with a _Source member for markup
 * extensions, while the trigger extension carries only the plain values.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Bars.TypedStyles {
    /// <summary>
    /// The insert and remove styles inherit every member below and change only the target type.
    /// </summary>
    public class CollectionActionStyle : BarManagerControllerActionBaseStyle {
        /// <summary>
        /// InsertActionStyle and RemoveActionStyle override this again, so CollectionAction is the
        /// target only when this style is used directly.
        /// </summary>
        protected override Type GetTargetType() { return typeof(CollectionAction); }

        /// <summary>
        /// Typed as object, so any value, including a plain string or number, reaches SetValue
        /// without conversion.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "CollectionTag")]
        public object CollectionTag { get { return this.GetValue<object>(CollectionAction.CollectionTagProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.CollectionTagProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "CollectionTag")]
        public MarkupExtension CollectionTag_Source { get { return GetSource_(CollectionAction.CollectionTagProperty); } set { SetSource(CollectionAction.CollectionTagProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "ContainerName")]
        public string ContainerName { get { return this.GetValue<string>(CollectionAction.ContainerNameProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ContainerNameProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "ContainerName")]
        public MarkupExtension ContainerName_Source { get { return GetSource_(CollectionAction.ContainerNameProperty); } set { SetSource(CollectionAction.ContainerNameProperty, value); } }

        /// <summary>
        /// Keyed on CollectionAction.ElementProperty, not UpdateAction.ElementProperty. An Element
        /// set on a collection-action style and one set on an update-action style are therefore
        /// separate properties, even though they share a name.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "Element")]
        public object Element { get { return this.GetValue<object>(CollectionAction.ElementProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ElementProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Element")]
        public MarkupExtension Element_Source { get { return GetSource_(CollectionAction.ElementProperty); } set { SetSource(CollectionAction.ElementProperty, value); } }

        /// <summary>
        /// ElementName is its own dependency property: setting the name does not change Element,
        /// and setting Element does not change the name.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "ElementName")]
        public string ElementName { get { return this.GetValue<string>(CollectionAction.ElementNameProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ElementNameProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "ElementName")]
        public MarkupExtension ElementName_Source { get { return GetSource_(CollectionAction.ElementNameProperty); } set { SetSource(CollectionAction.ElementNameProperty, value); } }

        /// <summary>
        /// Index is an int value type, so an unset read still returns a number from
        /// GetValue&lt;int&gt;. This getter alone cannot tell a default apart from an explicit
        /// value that happens to be the same number.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "Index")]
        public int Index { get { return this.GetValue<int>(CollectionAction.IndexProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.IndexProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Index")]
        public MarkupExtension Index_Source { get { return GetSource_(CollectionAction.IndexProperty); } set { SetSource(CollectionAction.IndexProperty, value); } }

        /// <summary>
        /// The CollectionActionKind value is passed to SetValue without any check that it is a
        /// defined enum member.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "Kind")]
        public CollectionActionKind Kind { get { return this.GetValue<CollectionActionKind>(CollectionAction.KindProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.KindProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Kind")]
        public MarkupExtension Kind_Source { get { return GetSource_(CollectionAction.KindProperty); } set { SetSource(CollectionAction.KindProperty, value); } }

        /// <summary>
        /// Only a DependencyObject can be assigned through this member; the _Source variant below
        /// takes a markup extension instead of a typed object.
        /// </summary>
        [DXTypedStyleDescription(typeof(CollectionAction), "Context")]
        public DependencyObject Context { get { return this.GetValue<DependencyObject>(CollectionAction.ContextProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ContextProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Context")]
        public MarkupExtension Context_Source { get { return GetSource_(CollectionAction.ContextProperty); } set { SetSource(CollectionAction.ContextProperty, value); } }
    }

    /// <summary>
    /// Mirrors the seven style members as plain values; InsertActionTriggerExtension builds on it.
    /// </summary>
    public class CollectionActionTriggerExtension : BarManagerControllerActionBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(CollectionAction), "CollectionTag")]
        public object CollectionTag { get { return this.GetValue<object>(CollectionAction.CollectionTagProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.CollectionTagProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "ContainerName")]
        public string ContainerName { get { return this.GetValue<string>(CollectionAction.ContainerNameProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ContainerNameProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Element")]
        public object Element { get { return this.GetValue<object>(CollectionAction.ElementProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ElementProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "ElementName")]
        public string ElementName { get { return this.GetValue<string>(CollectionAction.ElementNameProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ElementNameProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Index")]
        public int Index { get { return this.GetValue<int>(CollectionAction.IndexProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.IndexProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Kind")]
        public CollectionActionKind Kind { get { return this.GetValue<CollectionActionKind>(CollectionAction.KindProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.KindProperty, value); } }

        [DXTypedStyleDescription(typeof(CollectionAction), "Context")]
        public DependencyObject Context { get { return this.GetValue<DependencyObject>(CollectionAction.ContextProperty, typeof(CollectionAction)); } set { SetValue(CollectionAction.ContextProperty, value); } }
    }
}
