// Stand-in for the rich-text document engine (options and a small document model: paragraphs, numbering lists, styles)
// that the web rich editor's settings and commands drive. It keeps what the commands set; it lays out and prints nothing.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.Utils.Controls;
using DevExpress.XtraRichEdit.Options;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.Utils.Controls {
    public class BaseOptionChangedEventArgs : EventArgs {
        public BaseOptionChangedEventArgs(string name) { Name = name; }
        public string Name { get; private set; }
        public BaseOptionChangedEventArgs(string name, object oldValue, object newValue) { Name = name; OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
    }
    public delegate void BaseOptionChangedEventHandler(object sender, BaseOptionChangedEventArgs e);
    /// <summary>A group of options; raises Changed when one is written through OnChanged.</summary>
    public class BaseOptions {
        public event BaseOptionChangedEventHandler Changed;
        int updateCount;
        bool changedWhileLocked;
        /// <summary>
        /// Option setters in this stub raise Changed through this overload with only a name, so
        /// OldValue and NewValue stay null, and writing an unchanged value still raises the event.
        /// The library's option setters return early when the value is the same and pass the old
        /// and new values.
        /// </summary>
        protected void OnChanged(string name) { OnChanged(new BaseOptionChangedEventArgs(name)); }
        /// <summary>Raises Changed now, or once at the last EndUpdate when an update is open.</summary>
        public void OnChanged(BaseOptionChangedEventArgs e) {
            if(updateCount > 0) { changedWhileLocked = true; return; }
            if(Changed != null) Changed(this, e);
        }
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() {
            if(updateCount > 0 && --updateCount == 0 && changedWhileLocked) { changedWhileLocked = false; OnChanged(new BaseOptionChangedEventArgs(string.Empty)); }
        }
        public bool IsUpdateLocked { get { return updateCount > 0; } }
        public virtual void Assign(BaseOptions options) { }
        /// <summary>Allowed unless disabled or hidden.</summary>
        protected internal static bool IsAllowed(DevExpress.XtraRichEdit.DocumentCapability capability) {
            return capability == DevExpress.XtraRichEdit.DocumentCapability.Default || capability == DevExpress.XtraRichEdit.DocumentCapability.Enabled;
        }
    }

}

namespace DevExpress.XtraRichEdit.Options {
    public enum RichEditBookmarkVisibility { Auto, Visible, Hidden }
    public enum RichEditRangePermissionVisibility { Auto, Visible, Hidden }
    public enum RichEditRulerVisibility { Auto, Visible, Hidden }
}

namespace DevExpress.XtraRichEdit.Services {
    public enum ConflictNameAction { Rename, Keep, Skip }
}

namespace DevExpress.Office.History {
    /// <summary>The changes made to a document, newest last.</summary>
    public class DocumentHistory {
        readonly System.Collections.Generic.List<string> items = new System.Collections.Generic.List<string>();
        public void Add(string description) { items.Add(description); }
        public System.Collections.Generic.IList<string> Items { get { return items.AsReadOnly(); } }
    }
}

namespace DevExpress.Office.Forms {
    /// <summary>Parameters of a dialog of the editor.</summary>
    public abstract class FormControllerParameters { }
}

namespace DevExpress.Data.Utils {
    public static class SafeProcess {
        /// <summary>Runs the action; returns false when it throws.</summary>
        public static bool Run(System.Action action) {
            try { action(); return true; } catch(System.Exception) { return false; }
        }
    }
}

namespace DevExpress.XtraRichEdit.Commands {
    /// <summary>The id of a command of the editor.</summary>
    public struct RichEditCommandId {
        public RichEditCommandId(int id) { Id = id; }
        public int Id { get; private set; }
    }
}

namespace DevExpress.XtraRichEdit.Localization {
    public enum RichEditExtensionsStringId { GroupCaptions, GroupTableOfContents }
    public static class RichEditExtensionsLocalizer {
        public static string GetString(RichEditExtensionsStringId id) {
            switch(id) {
                case RichEditExtensionsStringId.GroupCaptions: return "Captions";
                default: return "Table of Contents";
            }
        }
    }
}

namespace DevExpress.Office.Utils {
    public enum PdfBookmarkDisplayMode { None, Bookmarks, Headings }
}

namespace DevExpress.XtraRichEdit {
    using DevExpress.Office.Utils;

    public enum DocumentCapability { Default, Disabled, Enabled, Hidden }

    public class BookmarkOptions : BaseOptions {
        protected internal static readonly Color defaultColor = Color.FromArgb(0xFF, 0xC0, 0xC0, 0xC0);
        ConflictNameAction conflict = ConflictNameAction.Rename;
        PdfBookmarkDisplayMode pdf = PdfBookmarkDisplayMode.None;
        Color color = defaultColor;
        RichEditBookmarkVisibility visibility = RichEditBookmarkVisibility.Auto;
        bool caseSensitive = true;
        public virtual ConflictNameAction ConflictNameResolution { get { return conflict; } set { conflict = value; OnChanged("ConflictNameResolution"); } }
        public virtual PdfBookmarkDisplayMode DisplayBookmarksInPdfNavigationPane { get { return pdf; } set { pdf = value; OnChanged("DisplayBookmarksInPdfNavigationPane"); } }
        public virtual Color Color { get { return color; } set { color = value; OnChanged("Color"); } }
        public virtual RichEditBookmarkVisibility Visibility { get { return visibility; } set { visibility = value; OnChanged("Visibility"); } }
        public virtual bool CaseSensitiveNames { get { return caseSensitive; } set { caseSensitive = value; OnChanged("CaseSensitiveNames"); } }
    }

    public class RangePermissionOptions : BaseOptions {
        protected static readonly Color defaultHighlightBracketsColor = Color.FromArgb(0xFF, 0xA0, 0x50, 0x50);
        protected static readonly Color defaultHighlightColor = Color.FromArgb(0x40, 0xFF, 0xE0, 0x80);
        public static Color GetColor() { return Color.FromArgb(0xFF, 0x80, 0x80, 0x80); }
        Color brackets = GetColor(), highlightBrackets = defaultHighlightBracketsColor, highlight = defaultHighlightColor;
        RichEditRangePermissionVisibility visibility = RichEditRangePermissionVisibility.Auto;
        public virtual Color BracketsColor { get { return brackets; } set { brackets = value; OnChanged("BracketsColor"); } }
        public virtual RichEditRangePermissionVisibility Visibility { get { return visibility; } set { visibility = value; OnChanged("Visibility"); } }
        public virtual Color HighlightBracketsColor { get { return highlightBrackets; } set { highlightBrackets = value; OnChanged("HighlightBracketsColor"); } }
        public virtual Color HighlightColor { get { return highlight; } set { highlight = value; OnChanged("HighlightColor"); } }
    }

    public class AuthenticationOptions : BaseOptions {
        string email = "", group = "", password = "", userName = "";
        public virtual string EMail { get { return email; } set { email = value; OnChanged("EMail"); } }
        public virtual string Group { get { return group; } set { group = value; OnChanged("Group"); } }
        public virtual string Password { get { return password; } set { password = value; OnChanged("Password"); } }
        public virtual string UserName { get { return userName; } set { userName = value; OnChanged("UserName"); } }
    }

    public class HorizontalRulerOptions : BaseOptions {
        RichEditRulerVisibility visibility = RichEditRulerVisibility.Auto;
        bool left = true, right = true, tabs = true;
        public virtual RichEditRulerVisibility Visibility { get { return visibility; } set { visibility = value; OnChanged("Visibility"); } }
        public virtual bool ShowLeftIndent { get { return left; } set { left = value; OnChanged("ShowLeftIndent"); } }
        public virtual bool ShowRightIndent { get { return right; } set { right = value; OnChanged("ShowRightIndent"); } }
        public virtual bool ShowTabs { get { return tabs; } set { tabs = value; OnChanged("ShowTabs"); } }
    }

    public class NumberingOptions : BaseOptions {
        DocumentCapability bulleted, multiLevel, simple;
        public virtual DocumentCapability Bulleted { get { return bulleted; } set { bulleted = value; OnChanged("Bulleted"); } }
        public virtual DocumentCapability MultiLevel { get { return multiLevel; } set { multiLevel = value; OnChanged("MultiLevel"); } }
        public virtual DocumentCapability Simple { get { return simple; } set { simple = value; OnChanged("Simple"); } }
        public bool BulletedAllowed { get { return IsAllowed(Bulleted); } }
        public bool MultiLevelAllowed { get { return IsAllowed(MultiLevel); } }
        public bool SimpleAllowed { get { return IsAllowed(Simple); } }
    }

    public class CharacterFormattingDetailedOptions : BaseOptions {
        [Flags]
        public enum Mask { UseNone = 0, UseFontName = 1, UseFontSize = 2, UseFontBold = 4, UseFontItalic = 8, UseForeColor = 16, UseAll = 0x7FFFFFFF }
        Mask val = Mask.UseAll;
        protected internal virtual Mask Val { get { return val; } set { val = value; OnChanged("Val"); } }
    }

    public class AutoCorrectOptions : BaseOptions {
        bool twoCapitals, detectUrls = true, replaceText = true, suggestions;
        public virtual bool CorrectTwoInitialCapitals { get { return twoCapitals; } set { twoCapitals = value; OnChanged("CorrectTwoInitialCapitals"); } }
        public virtual bool DetectUrls { get { return detectUrls; } set { detectUrls = value; OnChanged("DetectUrls"); } }
        public virtual bool ReplaceTextAsYouType { get { return replaceText; } set { replaceText = value; OnChanged("ReplaceTextAsYouType"); } }
        public virtual bool UseSpellCheckerSuggestions { get { return suggestions; } set { suggestions = value; OnChanged("UseSpellCheckerSuggestions"); } }
    }

    /// <summary>Which document features the editor allows.</summary>
    public class DocumentCapabilitiesOptions : BaseOptions {
        public NumberingOptions Numbering { get; } = new NumberingOptions();
        /// <summary>
        /// This auto-property raises no Changed event in this stub, unlike the other capabilities
        /// here and the library's DocumentCapabilitiesOptions.
        /// </summary>
        public DocumentCapability CharacterStyle { get; set; }
        public bool CharacterStyleAllowed { get { return IsAllowed(CharacterStyle); } }
    }
}

namespace DevExpress.XtraRichEdit.Model {
    /// <summary>A character offset in a piece table.</summary>
    public struct DocumentLogPosition : IComparable<DocumentLogPosition> {
        readonly int value;
        public DocumentLogPosition(int value) { this.value = value; }
        public static DocumentLogPosition operator +(DocumentLogPosition p, int n) { return new DocumentLogPosition(p.value + n); }
        public static DocumentLogPosition operator -(DocumentLogPosition p, int n) { return new DocumentLogPosition(p.value - n); }
        public static bool operator ==(DocumentLogPosition a, DocumentLogPosition b) { return a.value == b.value; }
        public static bool operator !=(DocumentLogPosition a, DocumentLogPosition b) { return a.value != b.value; }
        public static bool operator <(DocumentLogPosition a, DocumentLogPosition b) { return a.value < b.value; }
        public static bool operator >(DocumentLogPosition a, DocumentLogPosition b) { return a.value > b.value; }
        public static bool operator <=(DocumentLogPosition a, DocumentLogPosition b) { return a.value <= b.value; }
        public static bool operator >=(DocumentLogPosition a, DocumentLogPosition b) { return a.value >= b.value; }
        public static implicit operator int(DocumentLogPosition p) { return p.value; }
        public static explicit operator DocumentLogPosition(int value) { return new DocumentLogPosition(value); }
        public int CompareTo(DocumentLogPosition other) { return value.CompareTo(other.value); }
        public override bool Equals(object obj) { return obj is DocumentLogPosition && ((DocumentLogPosition)obj).value == value; }
        public override int GetHashCode() { return value; }
        public override string ToString() { return value.ToString(); }
    }

    public struct ParagraphIndex {
        readonly int value;
        public ParagraphIndex(int value) { this.value = value; }
        public static ParagraphIndex operator ++(ParagraphIndex i) { return new ParagraphIndex(i.value + 1); }
        public static implicit operator int(ParagraphIndex i) { return i.value; }
        public override string ToString() { return value.ToString(); }
    }

    public struct NumberingListIndex {
        readonly int value;
        public NumberingListIndex(int value) { this.value = value; }
        public static readonly NumberingListIndex ListIndexNotSetted = new NumberingListIndex(-1);
        public static readonly NumberingListIndex NoNumberingList = new NumberingListIndex(-2);
        public static bool operator ==(NumberingListIndex a, NumberingListIndex b) { return a.value == b.value; }
        public static bool operator !=(NumberingListIndex a, NumberingListIndex b) { return a.value != b.value; }
        public static implicit operator int(NumberingListIndex i) { return i.value; }
        public override bool Equals(object obj) { return obj is NumberingListIndex && ((NumberingListIndex)obj).value == value; }
        public override int GetHashCode() { return value; }
        public override string ToString() { return value.ToString(); }
    }

    public struct AbstractNumberingListIndex {
        readonly int value;
        public AbstractNumberingListIndex(int value) { this.value = value; }
        public static implicit operator int(AbstractNumberingListIndex i) { return i.value; }
    }

    /// <summary>Formatting values by name, as the client sends them.</summary>
    public class PropertyBag {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public object this[string name] {
            get { object v; return values.TryGetValue(name, out v) ? v : null; }
            set { values[name] = value; }
        }
        public int Count { get { return values.Count; } }
        public IEnumerable<string> Names { get { return values.Keys; } }
    }
    public class CharacterProperties : PropertyBag { }
    public class ParagraphProperties : PropertyBag { }
    public class ListLevelProperties : PropertyBag { }

    public interface IListLevel {
        CharacterProperties CharacterProperties { get; }
        ParagraphProperties ParagraphProperties { get; }
        ListLevelProperties ListLevelProperties { get; }
    }

    public class ListLevel : IListLevel {
        public ListLevel(DocumentModel documentModel) { DocumentModel = documentModel; }
        public DocumentModel DocumentModel { get; private set; }
        public CharacterProperties CharacterProperties { get; } = new CharacterProperties();
        public ParagraphProperties ParagraphProperties { get; } = new ParagraphProperties();
        public ListLevelProperties ListLevelProperties { get; } = new ListLevelProperties();
    }
    public class OverrideListLevel : ListLevel {
        public OverrideListLevel(DocumentModel documentModel) : base(documentModel) { }
    }
    /// <summary>A level that takes its formatting from the abstract list's level of the same index.</summary>
    public class NumberingListReferenceLevel : IListLevel {
        readonly NumberingList owner;
        readonly int levelIndex;
        public NumberingListReferenceLevel(NumberingList owner, int levelIndex) { this.owner = owner; this.levelIndex = levelIndex; }
        public bool OverrideStart { get; private set; }
        public void SetOverrideStart(bool value) { OverrideStart = value; }
        public int NewStart { get; set; }
        IListLevel Source {
            get {
                AbstractNumberingList list = owner.AbstractList;
                return list != null && levelIndex < list.Levels.Count ? list.Levels[levelIndex] : new ListLevel(owner.DocumentModel);
            }
        }
        public CharacterProperties CharacterProperties { get { return Source.CharacterProperties; } }
        public ParagraphProperties ParagraphProperties { get { return Source.ParagraphProperties; } }
        public ListLevelProperties ListLevelProperties { get { return Source.ListLevelProperties; } }
    }

    public abstract class NumberingListBase {
        readonly List<IListLevel> levels = new List<IListLevel>();
        protected NumberingListBase(DocumentModel documentModel) { DocumentModel = documentModel; }
        public DocumentModel DocumentModel { get; private set; }
        public int Id { get; private set; }
        public void SetId(int id) { Id = id; }
        public IList<IListLevel> Levels { get { return levels; } }
        public void SetLevel(int index, IListLevel level) {
            while(levels.Count <= index) levels.Add(null);
            levels[index] = level;
        }
    }
    public class AbstractNumberingList : NumberingListBase {
        public AbstractNumberingList(DocumentModel documentModel) : base(documentModel) { }
        public bool Deleted { get; set; }
    }
    public class NumberingList : NumberingListBase {
        public NumberingList(DocumentModel documentModel, AbstractNumberingListIndex abstractIndex) : base(documentModel) { AbstractNumberingListIndex = abstractIndex; }
        public AbstractNumberingListIndex AbstractNumberingListIndex { get; private set; }
        public AbstractNumberingList AbstractList {
            get { int i = AbstractNumberingListIndex; return i >= 0 && i < DocumentModel.AbstractNumberingLists.Count ? DocumentModel.AbstractNumberingLists[i] : null; }
        }
    }

    public class NumberingListCollection : List<NumberingList> {
        public NumberingList this[NumberingListIndex index] { get { return this[(int)index]; } }
    }
    public class AbstractNumberingListCollection : List<AbstractNumberingList> { }

    public abstract class StyleBase {
        protected StyleBase(string styleName) { StyleName = styleName; }
        public string StyleName { get; private set; }
    }
    public class ParagraphStyle : StyleBase {
        public ParagraphStyle(string styleName) : base(styleName) { }
        /// <summary>Adds a copy to the document unless it has a style of this name; returns its index there.</summary>
        public int Copy(DocumentModel target) {
            int index = target.ParagraphStyles.GetStyleIndexByName(StyleName);
            if(index >= 0) return index;
            target.ParagraphStyles.Add(new ParagraphStyle(StyleName));
            return target.ParagraphStyles.Count - 1;
        }
    }
    public class CharacterStyle : StyleBase {
        public CharacterStyle(string styleName, ParagraphStyle linkedStyle = null) : base(styleName) { LinkedStyle = linkedStyle; }
        public ParagraphStyle LinkedStyle { get; internal set; }
        public bool HasLinkedStyle { get { return LinkedStyle != null; } }
        public int Copy(DocumentModel target) {
            int index = target.CharacterStyles.GetStyleIndexByName(StyleName);
            if(index >= 0) return index;
            target.CharacterStyles.Add(new CharacterStyle(StyleName));
            return target.CharacterStyles.Count - 1;
        }
    }
    public class StyleCollection<T> : List<T> where T : StyleBase {
        public int GetStyleIndexByName(string name) { return FindIndex(s => s.StyleName == name); }
    }
    public class StyleLinkManager {
        public void CreateLink(ParagraphStyle paragraphStyle, CharacterStyle characterStyle) {
            characterStyle.LinkedStyle = paragraphStyle;
        }
    }

    public class Paragraph {
        internal Paragraph(PieceTable pieceTable, DocumentLogPosition logPosition, int length) { PieceTable = pieceTable; LogPosition = logPosition; Length = length; }
        public PieceTable PieceTable { get; private set; }
        public DocumentLogPosition LogPosition { get; internal set; }
        public int Length { get; internal set; }
        public NumberingListIndex NumberingListIndex { get; internal set; } = NumberingListIndex.ListIndexNotSetted;
        public int ListLevelIndex { get; internal set; }
        public bool IsInList() { return NumberingListIndex != NumberingListIndex.ListIndexNotSetted && NumberingListIndex != NumberingListIndex.NoNumberingList; }
    }

    public class ParagraphCollection : List<Paragraph> {
        public Paragraph this[ParagraphIndex index] { get { return this[(int)index]; } }
    }

    /// <summary>A run of character style over a range.</summary>
    public class CharacterStyleRun {
        public DocumentLogPosition Start { get; internal set; }
        public int Length { get; internal set; }
        public int StyleIndex { get; internal set; }
    }

    /// <summary>The text of the document as paragraphs; editable ranges are all unless protected.</summary>
    public class PieceTable {
        public PieceTable(DocumentModel documentModel) { DocumentModel = documentModel; }
        public DocumentModel DocumentModel { get; private set; }
        public ParagraphCollection Paragraphs { get; } = new ParagraphCollection();
        public List<CharacterStyleRun> CharacterStyleRuns { get; } = new List<CharacterStyleRun>();
        public bool IsProtected { get; set; }

        /// <summary>Appends a paragraph of the given length (its mark included).</summary>
        public Paragraph AddParagraph(int length) {
            Paragraph last = Paragraphs.Count > 0 ? Paragraphs[Paragraphs.Count - 1] : null;
            Paragraph paragraph = new Paragraph(this, last == null ? new DocumentLogPosition(0) : last.LogPosition + last.Length, length);
            Paragraphs.Add(paragraph);
            return paragraph;
        }
        public DocumentLogPosition DocumentEndLogPosition {
            get {
                if(Paragraphs.Count == 0) return new DocumentLogPosition(0);
                Paragraph last = Paragraphs[Paragraphs.Count - 1];
                return last.LogPosition + last.Length - 1;
            }
        }
        public ParagraphIndex FindParagraphIndex(DocumentLogPosition position) {
            for(int i = 0; i < Paragraphs.Count; i++)
                if(position >= Paragraphs[i].LogPosition && position < Paragraphs[i].LogPosition + Paragraphs[i].Length)
                    return new ParagraphIndex(i);
            return new ParagraphIndex(Paragraphs.Count - 1);
        }
        public bool CanEditRange(DocumentLogPosition start, int length) {
            return !IsProtected && length >= 0 && start >= new DocumentLogPosition(0) && start + length <= DocumentEndLogPosition + 1;
        }
        public void RemoveNumberingFromParagraph(Paragraph paragraph) {
            paragraph.NumberingListIndex = NumberingListIndex.NoNumberingList;
            paragraph.ListLevelIndex = 0;
        }
        public void AddNumberingListToParagraph(Paragraph paragraph, NumberingListIndex listIndex, int levelIndex) {
            paragraph.NumberingListIndex = listIndex;
            paragraph.ListLevelIndex = levelIndex;
        }
        /// <summary>
        /// This stub only appends a run to CharacterStyleRuns and ignores resetDirectFormatting. No
        /// text in the range is restyled, whereas the engine applies the style to the characters of
        /// the range.
        /// </summary>
        public void ApplyCharacterStyle(DocumentLogPosition position, int length, int styleIndex, bool resetDirectFormatting) {
            CharacterStyleRuns.Add(new CharacterStyleRun { Start = position, Length = length, StyleIndex = styleIndex });
        }
    }

    public class DocumentModel {
        public DocumentModel() {
            MainPieceTable = new PieceTable(this);
            CharacterStyles.Add(new CharacterStyle("Default Paragraph Font"));
            ParagraphStyles.Add(new ParagraphStyle("Normal"));
        }
        public PieceTable MainPieceTable { get; private set; }
        public NumberingListCollection NumberingLists { get; } = new NumberingListCollection();
        public AbstractNumberingListCollection AbstractNumberingLists { get; } = new AbstractNumberingListCollection();
        public StyleCollection<CharacterStyle> CharacterStyles { get; } = new StyleCollection<CharacterStyle>();
        public StyleCollection<ParagraphStyle> ParagraphStyles { get; } = new StyleCollection<ParagraphStyle>();
        public StyleLinkManager StyleLinkManager { get; } = new StyleLinkManager();
    }

    /// <summary>Fonts known to a work session, by name.</summary>
    public class FontInfoCache {
        readonly List<string> names = new List<string>();
        public int GetFontIndex(string name) {
            int index = names.IndexOf(name);
            if(index < 0) { names.Add(name); index = names.Count - 1; }
            return index;
        }
        public string this[int index] { get { return names[index]; } }
    }
}
