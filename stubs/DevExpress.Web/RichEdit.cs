// Stand-in for the web rich editor's base classes that 042 builds on: ribbon group base, settings base, localizer,
// options state manager, spell-checker dictionaries and the server command pipeline over the document model.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Web.UI;
using DevExpress.Web.ASPxRichEdit.Export;
using DevExpress.Web.ASPxRichEdit.Localization;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Model;

namespace DevExpress.Web {
    /// <summary>A group of a ribbon tab: a caption and an optional dialog launcher.</summary>
    public class RibbonGroup : CollectionItem {
        /// <summary>
        /// In this stub a group holds only its caption and the launcher flag. The library's
        /// RibbonGroup also keeps an Items collection of the ribbon items drawn inside the group,
        /// and this stub has no place for them.
        /// </summary>
        public RibbonGroup() { }
        public RibbonGroup(string text) { Text = text; }
        public string Text {
            get { return GetStringProperty("Text", string.Empty); }
            set { SetStringProperty("Text", string.Empty, value); }
        }
        public bool ShowDialogBoxLauncher {
            get { return GetBoolProperty("ShowDialogBoxLauncher", false); }
            set { SetBoolProperty("ShowDialogBoxLauncher", false, value); }
        }
        protected override string GetDisplayText() { return Text; }

        /// <summary>Writes the group as the ribbon does: a captioned block, with its launcher when shown.</summary>
        public virtual void Render(HtmlTextWriter writer) {
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxr-group");
            AddAttributesToRender(writer);
            writer.RenderBeginTag(HtmlTextWriterTag.Div);
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxr-groupLabel");
            writer.RenderBeginTag(HtmlTextWriterTag.Span);
            writer.WriteEncodedText(Text);
            writer.RenderEndTag();
            if(ShowDialogBoxLauncher) {
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "dxr-glDialogBoxLauncher");
                writer.RenderBeginTag(HtmlTextWriterTag.Span);
                writer.RenderEndTag();
            }
            writer.RenderEndTag();
        }
        protected virtual void AddAttributesToRender(HtmlTextWriter writer) { }
    }
}

namespace DevExpress.Web.Internal {
    public static partial class CommonUtils {
        public static void CheckNegativeValue(int value, string name) {
            if(value < 0) throw new ArgumentOutOfRangeException(name, "The value of '" + name + "' cannot be negative.");
        }
        /// <summary>"UnitPrice" to "Unit Price".</summary>
        public static string SplitPascalCaseString(string value) {
            if(string.IsNullOrEmpty(value)) return value;
            System.Text.StringBuilder result = new System.Text.StringBuilder();
            for(int i = 0; i < value.Length; i++) {
                if(i > 0 && char.IsUpper(value[i]) && (!char.IsUpper(value[i - 1]) || i + 1 < value.Length && char.IsLower(value[i + 1]))) result.Append(' ');
                result.Append(value[i]);
            }
            return result.ToString();
        }
        public static void CheckNegativeOrZeroValue(int value, string name) {
            if(value <= 0) throw new ArgumentOutOfRangeException(name, "The value of '" + name + "' must be greater than zero.");
        }
    }
}

namespace DevExpress.Web.ASPxSpellChecker {
    /// <summary>A dictionary file of the spell checker.</summary>
    public class SpellCheckerDictionary : CollectionItem {
        public string DictionaryPath { get { return GetStringProperty("DictionaryPath", ""); } set { SetStringProperty("DictionaryPath", "", value); } }
    }
    public class SpellCheckerDictionaryCollection : Collection<SpellCheckerDictionary> { }
}

namespace DevExpress.Web.ASPxRichEdit.Localization {
    public enum ASPxRichEditStringId {
        GroupText, GroupView, GroupShow, GroupSymbols, GroupLinks, GroupIllustrations, GroupPageSetup, GroupPageBackground,
        GroupHeaderFooter, GroupHeaderFooterToolsDesignNavigation, GroupHeaderFooterToolsDesignOptions, GroupInsertFields,
        GroupMailMergeView, GroupCurrentRecord, GroupFinish, GroupTableToolsLayoutTable, GroupTableToolsLayoutRowsAndColumns,
        GroupTableToolsLayoutMerge, GroupTableToolsLayoutCellSize, GroupTableToolsLayoutAlignment, GroupTableToolsDesignTableStyles,
        GroupTableToolsDesignTableStyleOptions, GroupTableToolsDesignBordersAndShadings
    }

    /// <summary>The editor's English texts; a handler of Localize may replace them.</summary>
    public static class ASPxRichEditLocalizer {
        static readonly Dictionary<ASPxRichEditStringId, string> texts = new Dictionary<ASPxRichEditStringId, string> {
            { ASPxRichEditStringId.GroupText, "Text" }, { ASPxRichEditStringId.GroupView, "View" }, { ASPxRichEditStringId.GroupShow, "Show" },
            { ASPxRichEditStringId.GroupSymbols, "Symbols" }, { ASPxRichEditStringId.GroupLinks, "Links" }, { ASPxRichEditStringId.GroupIllustrations, "Illustrations" },
            { ASPxRichEditStringId.GroupPageSetup, "Page Setup" }, { ASPxRichEditStringId.GroupPageBackground, "Background" },
            { ASPxRichEditStringId.GroupHeaderFooter, "Header & Footer" }, { ASPxRichEditStringId.GroupHeaderFooterToolsDesignNavigation, "Navigation" },
            { ASPxRichEditStringId.GroupHeaderFooterToolsDesignOptions, "Options" }, { ASPxRichEditStringId.GroupInsertFields, "Insert Fields" },
            { ASPxRichEditStringId.GroupMailMergeView, "View" }, { ASPxRichEditStringId.GroupCurrentRecord, "Current Record" },
            { ASPxRichEditStringId.GroupFinish, "Finish" }, { ASPxRichEditStringId.GroupTableToolsLayoutTable, "Table" },
            { ASPxRichEditStringId.GroupTableToolsLayoutRowsAndColumns, "Rows & Columns" }, { ASPxRichEditStringId.GroupTableToolsLayoutMerge, "Merge" },
            { ASPxRichEditStringId.GroupTableToolsLayoutCellSize, "Cell Size" }, { ASPxRichEditStringId.GroupTableToolsLayoutAlignment, "Alignment" },
            { ASPxRichEditStringId.GroupTableToolsDesignTableStyles, "Table Styles" }, { ASPxRichEditStringId.GroupTableToolsDesignTableStyleOptions, "Table Style Options" },
            { ASPxRichEditStringId.GroupTableToolsDesignBordersAndShadings, "Border & Shadings" },
        };
        public static Func<ASPxRichEditStringId, string> Localize { get; set; }
        public static string GetString(ASPxRichEditStringId id) {
            string text = Localize != null ? Localize(id) : null;
            return text ?? texts[id];
        }
    }
}

namespace DevExpress.Web.ASPxRichEdit {
    public enum RichEditClientCommand { None, ShowTablePropertiesForm, ShowPageSetupForm, ShowInsertTableCellsForm, ShowBorderShadingForm }
    public enum SaveFileDialogDisplaySectionMode { ShowAllSections, ShowServerSection, ShowDownloadSection }

    /// <summary>Settings of the rich editor.</summary>
    public class ASPxRichEditSettingsBase : PropertiesBase {
        public ASPxRichEditSettingsBase() { }
        public ASPxRichEditSettingsBase(IPropertiesOwner owner) : base(owner) { }
    }

    /// <summary>A ribbon group of the rich editor: caption, image, access key and the client command of its launcher.</summary>
    public abstract class RERGroup : RibbonGroup {
        protected RERGroup(string text) : base(text) { }
        protected RERGroup(string text, bool showDialogBoxLauncher) : base(text) { ShowDialogBoxLauncher = showDialogBoxLauncher; }
        protected abstract string DefaultImage { get; }
        protected abstract RichEditClientCommand Command { get; }
        protected abstract string DefaultAccessKey { get; }
        protected virtual string DefaultDialogLauncherAccessKey { get { return string.Empty; } }

        public string ImageName { get { return DefaultImage; } }
        public string AccessKey { get { return DefaultAccessKey; } }
        public string DialogLauncherAccessKey { get { return DefaultDialogLauncherAccessKey; } }
        public RichEditClientCommand ClientCommand { get { return Command; } }

        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            writer.AddAttribute("data-image", DefaultImage);
            writer.AddAttribute(HtmlTextWriterAttribute.Accesskey, DefaultAccessKey);
            if(ShowDialogBoxLauncher && Command != RichEditClientCommand.None) {
                writer.AddAttribute("data-launcher-command", ((int)Command).ToString(CultureInfo.InvariantCulture) + ":" + Command);
                writer.AddAttribute("data-launcher-accesskey", DefaultDialogLauncherAccessKey);
            }
        }
    }
}

namespace DevExpress.Web.ASPxRichEdit.Internal {
    /// <summary>Option values kept apart from the option object, for view state; a value equal to its default is dropped.</summary>
    public class RichEditOptionsStateManager : StateManager {
        public T GetPropertyValue<T>(string name, T defaultValue) {
            object value = ViewState[name];
            return value is T ? (T)value : defaultValue;
        }
        public void SetPropertyValue<T>(string name, T defaultValue, T value) {
            if(EqualityComparer<T>.Default.Equals(value, defaultValue)) ViewState.Remove(name);
            else ViewState[name] = value;
        }
    }

    /// <summary>Settings whose values live in a RichEditOptionsStateManager.</summary>
    public interface ISettingsWithExternalStateManager {
        RichEditOptionsStateManager StateManager { get; }
    }

    public enum CommandType { AddAbstractNumberingList, AddNumberingList, ApplyNumberingList, ApplyCharacterStyle }

    /// <summary>One editing session: the document and the fonts that the client named.</summary>
    public class RichEditWorkSession {
        public RichEditWorkSession(DocumentModel documentModel) { DocumentModel = documentModel; }
        public DocumentModel DocumentModel { get; private set; }
        public FontInfoCache FontInfoCache { get; } = new FontInfoCache();
    }

    /// <summary>What the client may do to the document.</summary>
    public class RichEditClient {
        public DocumentCapabilitiesOptions DocumentCapabilitiesOptions { get; } = new DocumentCapabilitiesOptions();
    }

    /// <summary>Runs the client's commands against a work session.</summary>
    public class CommandManager {
        public CommandManager(RichEditWorkSession workSession, RichEditClient client) { WorkSession = workSession; Client = client; }
        public RichEditWorkSession WorkSession { get; private set; }
        public RichEditClient Client { get; private set; }
    }

    /// <summary>A command sent by the client with its parameters.</summary>
    public abstract class WebRichEditCommandBase {
        protected WebRichEditCommandBase(CommandManager commandManager, Hashtable parameters) {
            Manager = commandManager;
            ServerParameters = parameters ?? new Hashtable();
        }
        public abstract CommandType Type { get; }
        protected CommandManager Manager { get; private set; }
        protected Hashtable ServerParameters { get; private set; }
        protected RichEditWorkSession WorkSession { get { return Manager.WorkSession; } }
        protected DocumentModel DocumentModel { get { return Manager.WorkSession.DocumentModel; } }
        protected PieceTable PieceTable { get { return DocumentModel.MainPieceTable; } }
        protected virtual bool IsEnabled() { return true; }
        protected virtual bool IsValidOperation() { return true; }

        /// <summary>Runs the command; false when it is disabled, not allowed, or may not change the document.</summary>
        public bool Execute() {
            if(!IsEnabled() || !IsValidOperation()) return false;
            return ExecuteCore();
        }
        protected abstract bool ExecuteCore();
    }

    public abstract class WebRichEditUpdateModelCommandBase : WebRichEditCommandBase {
        protected WebRichEditUpdateModelCommandBase(CommandManager commandManager, Hashtable parameters) : base(commandManager, parameters) { }
        protected abstract bool CanModifyModel();
        protected abstract void PerformModifyModel();
        protected override bool ExecuteCore() {
            if(!CanModifyModel()) return false;
            PerformModifyModel();
            return true;
        }
    }

    /// <summary>State sent with a command; read from the "state" entry of its parameters.</summary>
    public abstract class CommandState {
        public abstract void Load(Hashtable state);
    }

    /// <summary>A range of the document (position, length) and a value.</summary>
    public class IntervalCommandState : CommandState {
        public DocumentLogPosition Position { get; set; }
        public int Length { get; set; }
        public object Value { get; set; }
        public override void Load(Hashtable state) {
            Position = new DocumentLogPosition(Convert.ToInt32(state["position"], CultureInfo.InvariantCulture));
            Length = Convert.ToInt32(state["length"], CultureInfo.InvariantCulture);
            Value = state["value"];
        }
    }

    public abstract class WebRichEditStateBasedCommand<T> : WebRichEditCommandBase where T : CommandState, new() {
        protected WebRichEditStateBasedCommand(CommandManager commandManager, Hashtable parameters) : base(commandManager, parameters) { }
        protected abstract bool CanModifyModel(T stateObject);
        protected abstract void PerformModifyModelCore(T stateObject);
        protected override bool ExecuteCore() {
            T state = new T();
            state.Load(ServerParameters["state"] as Hashtable ?? ServerParameters);
            if(!CanModifyModel(state)) return false;
            PerformModifyModelCore(state);
            return true;
        }
    }

    /// <summary>Character styles that the editor offers though the document does not hold them yet.</summary>
    public static class RichEditPresetStylesHelper {
        public static IEnumerable<CharacterStyle> PresetCharacterStyles {
            get {
                yield return new CharacterStyle("Strong");
                yield return new CharacterStyle("Emphasis");
                yield return new CharacterStyle("Heading 1 Char", new ParagraphStyle("Heading 1"));
                yield return new CharacterStyle("Heading 2 Char", new ParagraphStyle("Heading 2"));
                yield return new CharacterStyle("Hyperlink");
            }
        }
    }
}

namespace DevExpress.Web.ASPxRichEdit.Export {
    public enum JSONAddAbstractNumberingListCommandPropery {
        InnerId, Deleted, Levels, ParagraphProperties, ListLevelProperties, CharacterProperties, AbstractNumberingListIndex, OverrideStart, NewStart
    }

    /// <summary>Reads values of the client's JSON, keyed by the numbers of the property enums.</summary>
    public static class JSONImportHelper {
        public static string StringKey(Enum key) { return Convert.ToInt32(key, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture); }
        public static T HtValue<T>(Hashtable table, Enum key) {
            object value = table[StringKey(key)];
            if(value == null) return default(T);
            if(value is T) return (T)value;
            if(typeof(T) == typeof(ArrayList) && value is IEnumerable) return (T)(object)new ArrayList(((IEnumerable)value).Cast<object>().ToList());
            if(typeof(T) == typeof(Hashtable) && value is IDictionary) return (T)(object)new Hashtable((IDictionary)value);
            return (T)Convert.ChangeType(value, typeof(T), CultureInfo.InvariantCulture);
        }
        public static bool HtBool(Hashtable table, Enum key) { return HtValue<bool>(table, key); }
    }

    static class BagFiller {
        internal static void Fill(PropertyBag bag, Hashtable table) {
            if(table == null) return;
            foreach(DictionaryEntry entry in table) bag[Convert.ToString(entry.Key, CultureInfo.InvariantCulture)] = entry.Value;
        }
    }
    public static class CharacterFormattingExporter {
        /// <summary>Copies the values; a font name is entered in the session's font cache.</summary>
        public static void ApplyHashtableToCharacterProperties(CharacterProperties properties, Hashtable table, FontInfoCache fontInfoCache, DocumentModel documentModel) {
            BagFiller.Fill(properties, table);
            string fontName = properties["fontName"] as string;
            if(fontName != null) fontInfoCache.GetFontIndex(fontName);
        }
    }
    public static class ListLevelPropertiesExporter {
        public static void FromHashtable(Hashtable table, ListLevelProperties properties) { BagFiller.Fill(properties, table); }
    }
    public static class ParagraphFormattingExporter {
        public static void ApplyHashtableToParagraphProperties(ParagraphProperties properties, Hashtable table) { BagFiller.Fill(properties, table); }
    }
}
