/*
 * Provides the designer's new-item choices for chart colorizers, colorizer keys and colorizer
 * palettes. Colorizers are a fixed list of three model types created by reflection, and keys are
 * plain string, int or double values with fixed defaults. Palettes are found once, in the
 * constructor, by scanning the charts assembly, and are then served from a cached list.
 */
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Charts;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Text;

namespace DevExpress.Charts.Designer.Native {
    public class ChartColorizerItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(ColorObjectColorizerPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ColorObjectColorizer)),
                    new TypeInfo(typeof(KeyColorColorizerPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.KeyColorColorizer)),
                    new TypeInfo(typeof(RangeColorizerPropertyGridModel), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.RangeColorizer))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            return Activator.CreateInstance(type.Type);
        }
    }
    public class ColorizerKeyItemInitializer : IInstanceInitializer {
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return new List<TypeInfo>() {
                    new TypeInfo(typeof(string), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ColorizerKeyString)),
                    new TypeInfo(typeof(int), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ColorizerKeyInt)),
                    new TypeInfo(typeof(double), ChartDesignerLocalizer.GetString(ChartDesignerStringIDs.ColorizerKeyDouble))
                };
            }
        }
        object DevExpress.Mvvm.Native.IInstanceInitializer.CreateInstance(TypeInfo type) {
            // Maps the chosen key type to a starting value: string gives "New String", int gives a
            // boxed 0 and double gives 0.0. Any other type falls through to null.
            if (type.Type == typeof(string)) {
                return "New String";
            } else if (type.Type == typeof(int)) {
                return 0;
            } else if (type.Type == typeof(double)) {
                return 0d;
            }
            return null;
        }
    }
    public class ColorizerPaletteItemInitializer : IInstanceInitializer {
        List<TypeInfo> types;
        public ColorizerPaletteItemInitializer() {
            types = new List<TypeInfo>();
            // Picks every concrete subclass of PredefinedPalette in the assembly that defines
            // ChartControl. Each one is instantiated here only to read its PaletteName for the
            // caption, so a palette type with no parameterless constructor makes this constructor
            // throw.
            foreach (Type type in Assembly.GetAssembly(typeof(ChartControl)).GetTypes().Where(x => x.IsSubclassOf(typeof(PredefinedPalette)) && !x.IsAbstract)) {
                var obj = (PredefinedPalette)Activator.CreateInstance(type);
                types.Add(new TypeInfo(type, obj.PaletteName));
            }
        }
        IEnumerable<TypeInfo> IInstanceInitializer.Types {
            get {
                return types;
            }
        }
        object IInstanceInitializer.CreateInstance(TypeInfo type) {
            // Creates a new palette on each call; the instances made in the constructor are not
            // reused.
            return Activator.CreateInstance(type.Type);
        }
    }
}
