/*
 * Base class that attaches a component to an HtmlElement in a WebBrowser document. LinkToElement
 * stores the element and its document, calls the overridable Create to render content, then routes
 * mouse events of the document's links into the virtual link_MouseOver. Subclasses turn those
 * events into LinkClicked and LinkOver calls, which raise the LinkExecute and LinkMouseOver
 * events. The edit-mode flag, the property bag and the Save/LoadProperty hooks are shared, and
 * their base versions do nothing or return null. Members that use LinkedElement need LinkToElement
 * to have run first.
 */
using System;
using System.Windows.Forms;

namespace TelvoVan.DotNetHelp {
    public class HtmlBlockComponent
    {
        internal PropertyBag m_prop = null;
        internal bool prop_initialised = false;
        #region EVENT
        private LinkHandler LinkExecute_event = null;
        private LinkHandler LinkMouseOver_event = null;
        
        /// <summary>
        /// Custom accessors over private delegate fields mean the events are raised only through
        /// LinkClicked and LinkOver.
        /// </summary>
        public event LinkHandler LinkExecute
        {
            add { LinkExecute_event += value; }
            remove { LinkExecute_event -= value; }
        }
        public event LinkHandler LinkMouseOver
        {
            add { LinkMouseOver_event += value; }
            remove { LinkMouseOver_event -= value; }
        }
        #endregion
        #region VARIABLE
        private HtmlElement m_elem = null;
        private HtmlDocument m_document = null;
        #endregion
        #region CONTROLLER INIT
        /// <summary>
        /// prop_initialised stays false while Create and the link wiring run and turns true only
        /// afterwards, so code reading it can tell setup from later changes.
        /// </summary>
        internal void LinkToElement(HtmlElement element)
        {
            prop_initialised = false;
            m_elem = element;
            // The document is taken from the element, so a null element fails here.
            m_document = m_elem.Document;
            Create();
            // This runs after Create, so links that Create writes also get handlers.
            LinkToLinks();
            prop_initialised = true;
        }

        protected void LinkToLinks()
        {
            // This walks every link of the whole document, not only those inside this element.
            // Each call adds another subscription to every link.
            foreach (HtmlElement link in LinkedElement.Document.Links)
            {
                // All three events share one handler, which tells them apart by e.EventType.
                link.MouseOver += new HtmlElementEventHandler(link_MouseOver);
                link.MouseLeave += new HtmlElementEventHandler(link_MouseOver);
                link.MouseUp += new HtmlElementEventHandler(link_MouseOver);
            }
        }

        internal virtual void link_MouseOver(object sender, HtmlElementEventArgs e)
        {
        }

        #endregion
        #region FACTORY

        public HtmlBlockComponent()
        {
        }

        internal virtual void SetEditMode(bool state)
        {
            // Overrides restyle the block and then call this to store the flag that EditMode
            // returns.
            m_editMode = state;
        }
        public virtual void Create()
        {
            LinkedElement.InnerText="Новый элемент";
        }

        #endregion
        #region PROPERTY
        public System.Windows.Forms.HtmlElement LinkedElement
        {
            get
            {
                return m_elem;
            }
        }
        internal bool EditMode
        {
            get
            {
                return m_editMode;
            }
        }
        /// <summary>
        /// DOM-аналог связанного с классом HTML элемента documnet.body.all.item
        /// </summary>
        public mshtml.IHTMLElement LinkedElementDOM
        {
            get
            {
                // This fails if LinkToElement has not run, because m_elem is still null.
                return (mshtml.IHTMLElement)m_elem.DomElement;
            }
        }
        /// <summary>
        /// Ссылка на контейнере документ
        /// </summary>
        public System.Windows.Forms.HtmlDocument Document
        {
            get
            {
                return m_document;
            }
        }
        internal PropertyBag Property
        {
            get
            {
                return m_prop;
            }
            set
            {
                m_prop = value;
            }
        }

        #endregion
        #region METHOD

        protected HtmlElement GetSubElement(string ID)
        {
            ID = ID.ToLower();
            // The result travels through the shared field findEl, which both overloads set. When
            // several elements match, the last one met in the walk wins.
            findEl = null;
            HtmlElementCollection elements = LinkedElement.All;
            // All includes every descendant, and each non-matching element is searched again
            // through its own All, so deeper elements are visited repeatedly.
            foreach(HtmlElement el in elements)
            {
                if (string.Compare(el.Id,ID, true)==0)
                {
                    findEl = el;
                }
                else
                    GetSubElement(ID, el);
            }
            return findEl;
        }
        HtmlElement findEl = null;
        protected mshtml.IHTMLElement GetSubElement(string ID,HtmlElement where)
        {
            HtmlElementCollection elements = where.All;
            foreach (HtmlElement el in elements)
            {
                if (string.Compare(el.Id, ID,true)==0)
                {
                    findEl = el;
                }
                else
                    GetSubElement(ID, el);
            }
            // This overload always returns null. Its result reaches the caller only through
            // findEl.
            return null;
        }
        protected bool ElementContains(string ID)
        {
            // An element with this ID, found as GetSubElement finds it (KeywordsList asks for id='body').
            return GetSubElement(ID) != null;
        }
        #region SaveProperty
        internal virtual string SaveProperty(string propertyName)
        {
            // The base has no properties, so any name yields null unless a subclass overrides
            // this.
            return null;
        }
        internal virtual void LoadProperty(string propertyName, string propertyValue)
        { 
        }
        #endregion
        #region EVENT METHOD
        internal void LinkClicked(string link)
        {
            // With no subscriber, nothing is raised.
            LinkExecute_event?.Invoke(link);
        }
        internal void LinkOver(string link)
        {
            LinkMouseOver_event?.Invoke(link);
        }
        #endregion
        #region FUNCTION
        private bool m_editMode=false;
        #endregion
        #endregion
    }
}
