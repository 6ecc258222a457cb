// Stand-in for the framework office module's own types that fragment 013 uses and does not hold (built into 013's assembly): the mail-merge data contract, the rich-text editor helpers, the editor's command factory of the module and the typed list of mail-merge records.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Editors;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.ExpressApp.Office {
    /// <summary>A mail-merge template: its name, the class whose records fill its fields, and the document (the "Template" member).</summary>
    public interface IRichTextMailMergeData {
        string Name { get; set; }
        Type DataType { get; set; }
        byte[] Template { get; set; }
        event EventHandler DataTypeChanged;
    }
    /// <summary>A template that carries more information for the lists that offer it.</summary>
    public interface ISupportAdditionalMailMergeInfo {
        object GetAdditionalMailMergeInfo();
    }
}

namespace DevExpress.ExpressApp.Office.Win {
    /// <summary>A property editor that shows its member in a rich-text editor.</summary>
    public interface IRichTextPropertyEditor {
        RichEditControl RichEditControl { get; }
    }
    public static class RichTextPropertyEditorHelper {
        /// <summary>The rich-text property editors among the view's items (none for a view without items).</summary>
        public static IEnumerable<RichTextPropertyEditor> GetRichTextPropertyEditors(View view) {
            var compositeView = view as CompositeView;
            return compositeView != null ? compositeView.GetItems<RichTextPropertyEditor>() : new RichTextPropertyEditor[0];
        }
    }
    /// <summary>The module's commands of the editor: saving goes to the property (or, for a copy shown in a popup, to the parent editor),
    /// opening marks the document modified, and a merge field of an image member becomes a picture of the record's image. Other commands
    /// are the editor's own.</summary>
    public class XafRichEditCommandFactoryService : IRichEditCommandFactoryService {
        readonly RichEditControl control;
        readonly IRichEditCommandFactoryService innerService;
        readonly RichEditControl parentRichEditControl;
        readonly bool disableSave;
        public XafRichEditCommandFactoryService(RichEditControl control, IRichEditCommandFactoryService innerService) : this(control, innerService, null, true) { }
        public XafRichEditCommandFactoryService(RichEditControl control, IRichEditCommandFactoryService innerService, RichEditControl parentRichEditControl, bool disableSave) {
            this.control = control;
            this.innerService = innerService;
            this.parentRichEditControl = parentRichEditControl;
            this.disableSave = disableSave;
        }
        /// <summary>The class whose members the merge fields name (none: merge fields are the editor's own).</summary>
        public ITypeInfo TargetTypeInfo { get; set; }
        public RichEditCommand CreateCommand(RichEditCommandKind id) {
            switch(id) {
                case RichEditCommandKind.FileSave:
                case RichEditCommandKind.FileSaveAs:
                    if(parentRichEditControl != null && !disableSave) return new CustomSaveDocumentCommand(control, parentRichEditControl);
                    if(disableSave) return new EmptySaveDocumentCommand(control);
                    break;
                case RichEditCommandKind.FileOpen:
                    return new CustomLoadDocumentCommand(control);
                case RichEditCommandKind.InsertMailMergeField:
                    if(TargetTypeInfo != null) return new MailMergeInsertFieldCommand(control, TargetTypeInfo);
                    break;
            }
            return innerService != null ? innerService.CreateCommand(id) : null;
        }
    }
    /// <summary>The mail-merge records as a typed list: one property per visible member of the records' class.</summary>
    public class RichTextProxyCollection : IList, ITypedList {
        readonly IList objects;
        readonly PropertyDescriptorCollection properties;
        public RichTextProxyCollection(IObjectSpace objectSpace, ITypeInfo typeInfo, IList objects) {
            this.objects = objects ?? new ArrayList();
            ObjectSpace = objectSpace;
            TypeInfo = typeInfo;
            properties = new PropertyDescriptorCollection(typeInfo.Members.Where(m => m.IsVisible).Select(m => (PropertyDescriptor)new MemberPropertyDescriptor(m)).ToArray());
        }
        public IObjectSpace ObjectSpace { get; private set; }
        public ITypeInfo TypeInfo { get; private set; }
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors) { return properties; }
        public string GetListName(PropertyDescriptor[] listAccessors) { return TypeInfo.Name; }
        public object this[int index] { get { return objects[index]; } set { objects[index] = value; } }
        public int Count { get { return objects.Count; } }
        public bool IsReadOnly { get { return true; } }
        public bool IsFixedSize { get { return true; } }
        public bool IsSynchronized { get { return false; } }
        public object SyncRoot { get { return this; } }
        public int Add(object value) { throw new NotSupportedException(); }
        public void Clear() { throw new NotSupportedException(); }
        public bool Contains(object value) { return objects.Contains(value); }
        public int IndexOf(object value) { return objects.IndexOf(value); }
        public void Insert(int index, object value) { throw new NotSupportedException(); }
        public void Remove(object value) { throw new NotSupportedException(); }
        public void RemoveAt(int index) { throw new NotSupportedException(); }
        public void CopyTo(Array array, int index) { objects.CopyTo(array, index); }
        public IEnumerator GetEnumerator() { return objects.GetEnumerator(); }
        class MemberPropertyDescriptor : PropertyDescriptor {
            readonly IMemberInfo member;
            public MemberPropertyDescriptor(IMemberInfo member) : base(member.Name, null) { this.member = member; }
            public override Type ComponentType { get { return member.Owner.Type; } }
            public override Type PropertyType { get { return member.MemberType; } }
            public override bool IsReadOnly { get { return true; } }
            public override object GetValue(object component) { return member.GetValue(component); }
            public override void SetValue(object component, object value) { throw new NotSupportedException(); }
            public override bool CanResetValue(object component) { return false; }
            public override void ResetValue(object component) { }
            public override bool ShouldSerializeValue(object component) { return false; }
        }
    }
}
