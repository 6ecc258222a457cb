/*
 * Typed toolbar collection for the card view. The indexer, FindByName and Add cast the base
 * results to BootstrapCardViewToolbar, and GetKnownType names that type as the expected item type.
 */
using System;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapCardViewToolbarCollection : GridToolbarCollection {
        public BootstrapCardViewToolbarCollection(ASPxCardView grid) : base(grid) { }
        public new BootstrapCardViewToolbar this[int index] { get { return (BootstrapCardViewToolbar)GetItem(index); } }
        /// <summary>
        /// A null result from the base lookup passes through the cast unchanged.
        /// </summary>
        public new BootstrapCardViewToolbar FindByName(string name) { return (BootstrapCardViewToolbar)base.FindByName(name); }
        public new BootstrapCardViewToolbar Add() { return (BootstrapCardViewToolbar)AddInternal(new BootstrapCardViewToolbar()); }
        protected override Type GetKnownType() { return typeof(BootstrapCardViewToolbar); }
    }
}
