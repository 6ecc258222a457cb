/*
 * Exposes an event through which subscribers can customize localized values.
 */
using System;

namespace DevExpress.ExpressApp.Mobile.Localization {
    public interface ISupportLocalizationCustomization {
        event EventHandler<LocalizeValueEventArgs> CustomizeLocalizedValue;
    }
}
