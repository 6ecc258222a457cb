// Stand-in for the data, data-access, printing and rich-text names that the dashboard fragments use (not declared by the other stand-ins).
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.Data {
    public interface IParameter { }
}

namespace DevExpress.Data.Filtering {
    public abstract class CriteriaCompilerDescriptor {
        public abstract Type ObjectType { get; }
        public abstract System.Linq.Expressions.Expression MakePropertyAccess(System.Linq.Expressions.Expression baseExpression, string propertyPath);
    }
}

namespace DevExpress.DataAccess.Excel {
    public partial class BeforeFillEventArgs : EventArgs { }
}

namespace DevExpress.DataAccess.Sql {
}

namespace DevExpress.Utils {
}

namespace DevExpress.XtraPrinting {
    public interface IPrintable { }
}

namespace DevExpress.XtraRichEdit {
    public partial class CalculateDocumentVariableEventArgs : EventArgs { }
}
