/*
 * Holds an article's metadata and keeps it in step with the HTML blocks in Col. Each synced getter
 * asks the blocks for the current value through saveProperty and caches the answer in its field,
 * keeping the old cached value when no block answers. Each setter stores the value and pushes it
 * to every block through loadProperty. Col must be assigned before any synced accessor runs.
 * DocumentID never touches the blocks, and UserLangs pushes only on set.
 */
using System;
using System.Collections.Generic;

namespace TelvoVan.DotNetHelp
{
    public class PropertyBag
    {

        string m_Author;

        /// <summary>
        /// ФИО автора проекта
        /// </summary>
        public string Author
        {
            get
            {
                // Reading refreshes the field from the blocks, so a plain get can change m_Author
                // as a side effect.
                m_Author = saveProperty("Author", m_Author);
                return m_Author;
            }
            set
            {
                m_Author = value;
                loadProperty("Author", m_Author);
            }
        }

        /// <summary>
        /// The blocks are consulted on every get and notified on every set, in list order.
        /// </summary>
        internal List<HtmlBlockComponent> Col;

        string m_EditBody;

        /// <summary>
        /// Тело статьи в режиме редактирования
        /// </summary>
        public string EditBody
        {
            get
            {
                m_EditBody = saveProperty("EditBody", m_EditBody);
                return m_EditBody;
            }
            set
            {
                m_EditBody = value;
                loadProperty("EditBody", m_EditBody);
            }
        }
        string m_Title;

        /// <summary>
        /// Заголовок статьи
        /// </summary>
        public string Title
        {
            get
            {
                m_Title = saveProperty("Title", m_Title);
                return m_Title;
            }
            set
            {
                m_Title = value;
                loadProperty("Title", m_Title);
            }
        }

        string m_Keywords;

        /// <summary>
        /// Список ключевых слов
        /// </summary>
        public string Keywords
        {
            get
            {
                m_Keywords = saveProperty("Keywords", m_Keywords);
                return m_Keywords;
            }
            set
            {
                m_Keywords = value;
                loadProperty("Keywords", m_Keywords);
            }
        }

        string m_AllowPub;

        /// <summary>
        /// Признак публикации статьи на сервере
        /// </summary>
        public string AllowPub
        {
            get
            {
                // The key is "AllowPUB", not the property name, and blocks match on that exact
                // string.
                m_AllowPub = saveProperty("AllowPUB", m_AllowPub);
                // This yields "false" in lower case only when no block answers and nothing was
                // set, unlike the "True" or "False" that ActiveTitle saves.
                if (m_AllowPub == null)
                {
                    m_AllowPub = "false";
                }
                return m_AllowPub;
            }
            set
            {
                m_AllowPub = value;
                loadProperty("AllowPUB", m_AllowPub);
            }
        }

        string m_Lang;
        /// <summary>
        /// Список языков применяемых в статье
        /// </summary>
        public string Lang
        {
            get
            {
                m_Lang = saveProperty("Lang", m_Lang);
                return m_Lang;
            }
            set
            {
                m_Lang = value;
                loadProperty("Lang", m_Lang);
            }
        }

        Guid m_Guid;
        /// <summary>
        /// Присвоенный статье идентификатор
        /// </summary>
        public Guid DocumentID
        {
            get
            {
                return m_Guid;
            }
            set
            {
                // The id is stored only here; no block is told of a new one.
                m_Guid = value;
            }
        }

        string _userLangs;

        public string UserLangs
        {
            // Returns the cached value without asking the blocks.
            get { return _userLangs; }
            set
            {
                _userLangs = value;
                loadProperty("UserLangs", _userLangs);
            }
        }

        /// <summary>
        /// Returns the first non-null answer in Col order from a block whose prop_initialised is
        /// set; Col must not be null.
        /// </summary>
        string saveProperty(string propertyName, string oldValue)
        {
            foreach (HtmlBlockComponent item in Col)
            {
                if (item.prop_initialised)
                {
                    string value = item.SaveProperty(propertyName);
                    if (value != null)
                    {
                        return value;
                    }
                }
            }
            return oldValue;
        }

        /// <summary>
        /// Unlike saveProperty, this reaches every block whether or not prop_initialised is set;
        /// ActiveTitle, for one, ignores names it doesn't handle.
        /// </summary>
        void loadProperty(string propertyName, string value)
        {
            foreach (HtmlBlockComponent item in Col)
            {
                item.LoadProperty(propertyName, value);
            }
        }
    }
}
