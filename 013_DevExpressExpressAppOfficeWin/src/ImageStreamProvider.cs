using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.XtraRichEdit;
using DevExpress.Office.Services;

namespace DevExpress.ExpressApp.Office.Win {
    public class ImageStreamProvider : IUriStreamProvider {
        const string prefix = "dbimg://";

        public static string Prefix {
            get { return prefix; }
        }
        public IList DataSource { get; set; }
        public ITypeInfo TypeInfo { get; set; }

        RichEditMailMergeOptions mailMerge;
        public ImageStreamProvider(RichEditMailMergeOptions mailMerge) : this(mailMerge, null, null) {
        }
        public ImageStreamProvider(RichEditMailMergeOptions mailMerge, IList dataSource, ITypeInfo typeInfo) {
            Guard.ArgumentNotNull(mailMerge, "mailMerge");
            this.mailMerge = mailMerge;
            this.DataSource = dataSource;
            this.TypeInfo = typeInfo;
        }
        public Stream GetStream(string uri) {
            Stream result = null;
            uri = uri.Trim();
            if(uri.StartsWith(prefix) && DataSource != null && TypeInfo != null) {
                string memberName = uri.Substring(prefix.Length).Trim();
                IMemberInfo member = TypeInfo.FindMember(memberName);
                if(member != null && ModelNodesGeneratorBase.IsBinaryImage(member)) {
                    // The record is chosen by the mail merge ActiveRecord index, so the data
                    // source must contain that index.
                    object activeRecord = DataSource[mailMerge.ActiveRecord];
                    byte[] imageBytes = member.GetValue(activeRecord) as byte[];
                    if(imageBytes != null) {
                        result = new MemoryStream(imageBytes);
                    }
                }
            }
            return result;
        }
    }
}
