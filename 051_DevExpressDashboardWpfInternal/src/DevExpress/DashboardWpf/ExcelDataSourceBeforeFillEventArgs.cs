/*
 * Wraps the data access library's Excel BeforeFillEventArgs and adds the data source component and
 * data source names. FileName, Stream, StreamDocumentFormat and SourceOptions read and write
 * straight through to the wrapped object, so changes a handler makes land on that object rather
 * than on a separate copy.
 */
using System;
using System.IO;
using DataAccessBeforeFillEventArgs = DevExpress.DataAccess.Excel.BeforeFillEventArgs;

namespace DevExpress.DashboardWpf {
    public class ExcelDataSourceBeforeFillEventArgs : EventArgs {
        /// <summary>
        /// Stored as given. Every forwarding property dereferences it, so a null argument makes
        /// each of them throw NullReferenceException.
        /// </summary>
        DataAccessBeforeFillEventArgs innerArgs;

        public string DataSourceComponentName { get; private set; }
        public string DataSourceName { get; private set; }

        public string FileName {
            get { return innerArgs.FileName; }
            set { innerArgs.FileName = value; }
        }

        public Stream Stream {
            get { return innerArgs.Stream; }
            set { innerArgs.Stream = value; }
        }

        public DataAccess.Excel.ExcelDocumentFormat StreamDocumentFormat {
            get { return innerArgs.StreamDocumentFormat; }
            set { innerArgs.StreamDocumentFormat = value; }
        }

        public DataAccess.Excel.ExcelSourceOptionsBase SourceOptions {
            get { return innerArgs.SourceOptions; }
            set { innerArgs.SourceOptions = value; }
        }

        public ExcelDataSourceBeforeFillEventArgs(string dataSourceComponentName, string dataSourceName, DataAccessBeforeFillEventArgs e) {
            DataSourceComponentName = dataSourceComponentName;
            DataSourceName = dataSourceName;
            innerArgs = e;
        }
    }
}
