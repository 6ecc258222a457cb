/*
 * Shared constants: a select-all wildcard string and a set of separator characters.
 */
namespace DevExpress.ExpressApp.Security
{
    public class MemberPermissionRequestProcessor
    {

        public const string SelectAllString = "*";

        public static char[] Delimiters = new char[] { ',', ':', ';', ' ', '\r', '\n', '\t' };

    }
}
