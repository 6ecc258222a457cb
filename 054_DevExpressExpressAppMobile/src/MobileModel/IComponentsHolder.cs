/*
 * Exposes the mutable list of mobile-model components held by an implementer.
 */
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Mobile.MobileModel {
    public interface IComponentsHolder {
        List<Component> Components { get; }
    }
}
