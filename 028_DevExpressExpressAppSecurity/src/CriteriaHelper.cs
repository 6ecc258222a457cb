/*
 * Joins filter criteria as text. The "default" marker means no opinion: it is dropped by both Or
 * and And. The "1 = 0" false criteria is dropped by Or and wins in And. A null or empty string
 * wins in Or and is dropped by And. Only when neither side is one of these special values are both
 * sides wrapped in parentheses and joined.
 */
namespace DevExpress.ExpressApp.Security
{
    using DevExpress.Data.Filtering;

    public static class CriteriaHelper
    {
        public const string FalseCriteria = "1 = 0";
        public const string DefaultCriteria = "default";
        public static CriteriaOperator CriteriaOperatorFalseCriteria { get; private set; }
        /// <summary>
        /// Parses the false criteria once so callers can reuse the operator object.
        /// </summary>
        static CriteriaHelper()
        {
            CriteriaOperatorFalseCriteria = CriteriaOperator.Parse(FalseCriteria);
        }

        /// <summary>
        /// Each operand is parenthesised, so "a Or b" joined with "c" by And becomes "(a Or b) And
        /// (c)".
        /// </summary>
        private static string ConcatStringWithBinaryOperator(string first, string second, string binaryOperator)
        {
            return string.Format("({0}) {1} ({2})", first, binaryOperator, second);
        }

        public static string Or(string first, string second)
        {
            if (first == DefaultCriteria)
            {
                return second;
            }
            else if (second == DefaultCriteria)
            {
                return first;
            }
            else if ((first == FalseCriteria) || string.IsNullOrEmpty(second))
            {
                return second;
            }
            else if ((second == FalseCriteria) || string.IsNullOrEmpty(first))
            {
                return first;
            }
            return ConcatStringWithBinaryOperator(first, second, "Or");
        }

        /// <summary>
        /// Empty or null input yields null rather than a negated empty string.
        /// </summary>
        public static string Not(string criteria)
        {
            if (!string.IsNullOrEmpty(criteria))
            {
                return string.Format("Not ({0})", criteria);
            }
            else
            {
                return null;
            }
        }

        public static string And(string first, string second)
        {
            if (first == DefaultCriteria)
            {
                return second;
            }
            else if (second == DefaultCriteria)
            {
                return first;
            }
            else if ((first == FalseCriteria) || (string.IsNullOrEmpty(second)))
            {
                return first;
            }
            else if ((second == FalseCriteria) || string.IsNullOrEmpty(first))
            {
                return second;
            }
            return ConcatStringWithBinaryOperator(first, second, "And");
        }

        public static string IsNull(string name)
        {
            return string.Format("{0} is Null", name);
        }

        public static string IsNotNull(string name)
        {
            return string.Format("{0} is Not Null", name);
        }

        /// <summary>
        /// Exact string comparison: only the literal marker matches, not null or an empty string.
        /// </summary>
        public static bool IsDefaultCriteria(string criteria)
        {
            return criteria == DefaultCriteria;
        }
    }
}
