// Stand-in for the outside MVVM library's helper extensions (DevExpress.Mvvm.Native): null-safe calls on any object.
using System;
using System.Collections.Generic;

namespace DevExpress.Mvvm.Native {
    public static class MayBe {
        public static void Do<T>(this T obj, Action<T> action) where T : class {
            if(obj != null) action(obj);
        }
        public static TResult With<T, TResult>(this T obj, Func<T, TResult> evaluator) where T : class where TResult : class {
            return obj == null ? null : evaluator(obj);
        }
        public static TResult Return<T, TResult>(this T obj, Func<T, TResult> evaluator, Func<TResult> fallback) where T : class {
            // A null fallback gives default here, but the library calls the fallback unchecked, so
            // there a null fallback throws.
            return obj != null ? evaluator(obj) : (fallback != null ? fallback() : default(TResult));
        }
        public static T If<T>(this T obj, Func<T, bool> condition) where T : class {
            return obj != null && condition(obj) ? obj : null;
        }
    }
}

namespace DevExpress.Mvvm.Native {
    public static class LinqExtensions {
        public static IEnumerable<T> Yield<T>(this T item) { yield return item; }
        public static void ForEach<T>(this IEnumerable<T> source, Action<T> action) {
            foreach(T item in source) action(item);
        }
    }
}
