/*
 * Holds the block components attached to elements of one HTML document and creates them by
 * reflection from each element's "addin" attribute. All components share one PropertyBag, their
 * link events are relayed through the collection's own events, and SetBlockState pushes the edit
 * mode to every component. Menu items from GetMenuItems paste a new addin DIV at the selection and
 * register it through Add.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using mshtml;
using System.Reflection;

namespace TelvoVan.DotNetHelp
{
    public class HTMLBlocksCollection : List<HtmlBlockComponent>
    {
        /// <summary>
        /// Maps each element to its component so that an element reached more than once during the
        /// recursive scan gets only one component.
        /// </summary>
        Dictionary<HtmlElement, HtmlBlockComponent> m_inits = new Dictionary<HtmlElement, HtmlBlockComponent>();
        HtmlDocument m_doc;
        /// <summary>
        /// The bag's Col points back to this collection, so the components that share it can reach
        /// their siblings.
        /// </summary>
        private PropertyBag m_prop;


        public event LinkHandler LinkExecute;
        public event LinkHandler LinkMouseOver;


        public HtmlDocument Document
        {
            get { return m_doc; }
            set { m_doc = value; }
        }

        public HTMLBlocksCollection()
        {
            m_prop = new PropertyBag();
            m_prop.Col = this;
        }

        /// <summary>
        /// Each item's Tag holds an addin name in the form "Assembly.Type", and every item uses the
        /// same Create handler.
        /// </summary>
        public List<ToolStripItem> GetMenuItems()
        {
            List<ToolStripItem> items = new List<ToolStripItem>();
            ToolStripMenuItem item;
            item = new ToolStripMenuItem("Листинг", null, Create);
            item.Tag = "PublicLib.ContentListing";
            items.Add(item);
            item = new ToolStripMenuItem("Список совместимости", null, Create);
            item.Tag = "PublicLib.ContentCompar";
            items.Add(item);
            item = new ToolStripMenuItem("Список 'Смотри также'", null, Create);
            item.Tag = "PublicLib.ContentSeeAlso";
            items.Add(item);
            item = new ToolStripMenuItem("Список параметров", null, Create);
            item.Tag = "PublicLib.ContentParamList";
            items.Add(item);
            return items;
        }

        private void Create(object sender, EventArgs e)
        {
            Add(InsertElement(((ToolStripMenuItem)sender).Tag.ToString()));
        }

        public HtmlElement InsertElement(string addinsName)
        {
            // Requires Document to be set and a selection to exist. The fresh GUID id makes the
            // pasted DIV findable right after pasting, and the id is then removed so that it does
            // not stay in the document.
            HTMLDocument doc = (HTMLDocument)m_doc.DomDocument;
            IHTMLTxtRange tr = (IHTMLTxtRange)doc.selection.createRange();
            Guid guid = Guid.NewGuid();
            tr.pasteHTML("<DIV addin='" + addinsName + "' id='" + guid.ToString() + "'></DIV>");
            HtmlElement element = m_doc.GetElementById(guid.ToString());
            element.Id = null;
            return element;
        }

        public void SetBlockState(bool state)
        {
            // The mode is stored so that components added later start in the same state.
            _EditMode = state;
            foreach (HtmlBlockComponent component in this)
                component.SetEditMode(state);
        }

        public void Add(HtmlElement element)
        {
            try
            {
                if (!m_inits.ContainsKey(element))
                {
                    string addinName = element.GetAttribute("addin");
                    if (addinName.Length > 0)
                    {
                        // The name is split at the first dot, so "PublicLib.ContentSeeAlso" gives
                        // the assembly "PublicLib" and the type "ContentSeeAlso". A name without a
                        // dot throws in Substring, and the outer catch ignores it.
                        string assemblyName = addinName.Substring(0, addinName.IndexOf("."));
                        string name = addinName.Substring(addinName.IndexOf(".") + 1);
                        Assembly assembly;
                        // "PublicLib" is matched without regard to case and resolves to the
                        // executing assembly; any other name is loaded by assembly name.
                        if (string.Compare(assemblyName, "PublicLib", true) == 0)
                        {
                            assembly = Assembly.GetExecutingAssembly();
                        }
                        else
                        {
                            assembly = Assembly.Load(assemblyName);
                        }
                        
                        Type addinType = assembly.GetType(name);
                        // Missing types, abstract types, and types that are not HtmlBlockComponent
                        // are skipped silently.
                        if (addinType == null || addinType.IsAbstract
                            || !typeof(HtmlBlockComponent).IsAssignableFrom(addinType))
                            return;

                        HtmlBlockComponent addin = (HtmlBlockComponent)Activator.CreateInstance(addinType);


                        
                        this.Add(addin);
                        // The shared bag is assigned before LinkToElement, so the component
                        // already has its properties when it binds to the element.
                        addin.Property = m_prop;
                        addin.LinkToElement(element);
                        addin.LinkExecute +=new LinkHandler(block_LinkExecute);
                        addin.LinkMouseOver += new LinkHandler(block_LinkMouseOver);
                        // The element is registered before its descendants are scanned. Because
                        // element.All returns every descendant and each recursive call scans
                        // again, the map is what prevents duplicate components.
                        m_inits.Add(element, addin);
                        addin.SetEditMode(_EditMode);
                        foreach (HtmlElement elementChild in element.All)
                            Add(elementChild);
                    }
                }
            }
            catch { }
        }


        /// <summary>
        /// This hides List.Clear, so only calls made through this type also reset the element map.
        /// </summary>
        public new void Clear()
        {
            m_inits.Clear();
            base.Clear();
        }

        public PropertyBag PropertyBag
        {
            get { return m_prop; }
        }

        private bool _EditMode;
        private void block_LinkExecute(string link)
        {
            // Events from any component are forwarded unchanged; without a subscriber they are
            // dropped.
            if (LinkExecute != null)
                LinkExecute(link);
        }
        private void block_LinkMouseOver(string link)
        {
            if (LinkMouseOver != null)
                LinkMouseOver(link);
        }
    }
}
