/*
 * Extends the collection-action style and trigger for InsertAction by adding a single Content
 * property. The style's pair of members and the trigger's one member are all hidden from the
 * designer and IntelliSense.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Bars.TypedStyles {
    public class InsertActionStyle : CollectionActionStyle {
        protected override Type GetTargetType() { return typeof(InsertAction); }

        /// <summary>
        /// Content is typed object, so any value passes to SetValue unchanged. The attributes hide
        /// it from editors, but it remains usable from markup and code.
        /// </summary>
        [DXTypedStyleDescription(typeof(InsertAction), "Content")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public object Content { get { return this.GetValue<object>(InsertAction.ContentProperty, typeof(InsertAction)); } set { SetValue(InsertAction.ContentProperty, value); } }

        [DXTypedStyleDescription(typeof(InsertAction), "Content")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension Content_Source { get { return GetSource_(InsertAction.ContentProperty); } set { SetSource(InsertAction.ContentProperty, value); } }
    }

    public class InsertActionTriggerExtension : CollectionActionTriggerExtension {
        [DXTypedStyleDescription(typeof(InsertAction), "Content")]
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
        public object Content { get { return this.GetValue<object>(InsertAction.ContentProperty, typeof(InsertAction)); } set { SetValue(InsertAction.ContentProperty, value); } }
    }
}
