// Compile-time stand-in for the MSHTML interop API (Internet Explorer's HTML engine), which no
// package registry serves. It declares only the types and members DotNetHelp and PublicLib call.
// No engine: Mono's WebBrowser hosts none here, so nothing ever hands out these objects.
namespace mshtml
{
    public interface IHTMLStyle
    {
        object width { get; set; }
        string background { get; set; }
    }

    public interface IHTMLElement
    {
        string id { get; }
        string tagName { get; }
        string className { get; set; }
        string innerHTML { get; set; }
        IHTMLElement parentElement { get; }
        IHTMLStyle style { get; }
    }

    public interface IHTMLAnchorElement
    {
        string href { get; }
    }

    public interface HTMLAnchorElement : IHTMLAnchorElement
    {
        string innerText { get; }
    }

    public interface IHTMLSelectElement
    {
        int selectedIndex { get; set; }
        object item(object name, object index);
    }

    /// <summary>
    /// In the MSHTML interop assembly, HTMLOptionElementClass is a concrete COM class with many
    /// members; here it is abstract with only the innerText getter, so it cannot be created.
    /// </summary>
    public abstract class HTMLOptionElementClass
    {
        public abstract string IHTMLElement_get_innerText();
    }

    public interface IHTMLTxtRange
    {
        string text { get; }
        IHTMLElement parentElement();
        void pasteHTML(string html);
        bool execCommand(string cmdID, bool showUI, object value);
        void collapse(bool Start = true);
        bool findText(string String, int count = 1073741823, int Flags = 0);
        void select();
    }

    public interface IHTMLElementCollection
    {
        int length { get; }
        object item(object name, object index);
    }

    public interface IHTMLTableCell
    {
        int colSpan { get; set; }
        int cellIndex { get; }
    }

    public interface IHTMLTableRow
    {
        int rowIndex { get; }
        IHTMLElementCollection cells { get; }
        object insertCell(int index = -1);
        void deleteCell(int index = -1);
    }

    public interface IHTMLTable
    {
        IHTMLElementCollection rows { get; }
        object insertRow(int index = -1);
    }

    public interface IHTMLControlRange
    {
        IHTMLElement commonParentElement();
    }

    public interface IHTMLSelectionObject
    {
        string type { get; }
        object createRange();
    }

    public interface HTMLDocument
    {
        IHTMLSelectionObject selection { get; }
        IHTMLElement activeElement { get; }
        IHTMLElement createElement(string eTag);
        bool queryCommandEnabled(string cmdID);
        bool queryCommandState(string cmdID);
    }
}
