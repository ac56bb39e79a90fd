/*
 * Pairs a context-menu action's text with its icon, kept in public fields that callers read
 * directly.
 */
using System.Drawing;

namespace DordeNia
{
    public class ContextMenuActionDescription
    {
        public string m_sActionDescription;
        public Image m_ActionIcon;

        public ContextMenuActionDescription(string sActionDescription, Image ActionIcon)
        {
            m_sActionDescription = sActionDescription;
            m_ActionIcon = ActionIcon;
        }

        /// <summary>
        /// Leaves an empty description and no icon, so m_ActionIcon can be null here.
        /// </summary>
        public ContextMenuActionDescription()
        {
            m_sActionDescription = "";
            m_ActionIcon = null;
        }

    }
}
