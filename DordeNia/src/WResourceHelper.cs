using System;
using System.Windows;
using System.Windows.Media;

namespace DordeNia
{
    /// <summary>
    /// WResourceHelper - allows to tag an object as resource by calling SetAsResource() to tag it as resource
    /// or SetAsLocal() to tag it as local object. It will then be treated accordingly. During life of each
    /// object sufficiently to cast to WResourceHelper it's resource properties can be checked by CheckIsResource.
    /// If local, the local FrameworkElement rather then Resource will be taken to find radio data templates.
    /// </summary>
    public class WResourceHelper
    {
        //
        // Construction
        //
        /// <summary>
        /// Constructs a WResourceHelper - undecided if local or resource so far
        /// </summary>
        public WResourceHelper()
        {
            // -1 means undecided, 0 means decided local for m_pResourceParent, and 1 means decided
            // resource.
            m_iIsResourceDecided = -1;
            m_pResourceParent = null;
        }
        //
        // Utility static functions
        //

        /// <summary>
        /// Checks whether an object is eligable as resource.
        /// Necessary to avoid recursive Bindings in XAML if data templates are created as APPLICATION resources (like for the documentation example "Demonstration apps")
        /// </summary>
        /// <param name="Parent"> Parent of the object checked.</param>
        /// <param name="CheckedResource">The object to be checked</param>
        /// <returns> True if it is an elegible resource object.</returns>
        public static bool CheckIsResource(FrameworkElement Parent, object CheckedResource)
        {
            // An object implementing IResourceHelper decides for itself. Other FrameworkElements
            // count as resources only when named, and anything else never does.
            IResourceHelper pResourceHelper = CheckedResource as IResourceHelper;
            if (pResourceHelper != null)
            {
                return (pResourceHelper.IsResource(Parent));
            }
            FrameworkElement pUIElement = CheckedResource as FrameworkElement;
            if (pUIElement != null)
            {
                return (!String.IsNullOrEmpty(pUIElement.Name));
            }
            return (false);
        }

        /// <summary>
        /// Recursively search for a data temnplate in a dictionary.
        /// </summary>
        /// <param name="Parent">Object, whose element was asking for the data template</param>
        /// <param name="ObjectOfType">Instance to get the data template for.</param>
        /// <returns>The data template if found, null otherwise.</returns>
        public static DataTemplate GetDataTemplateForType(FrameworkElement Parent, object ObjectOfType)
        {
            // Walks upward from Parent, checking each FrameworkElement's own resources, so the
            // nearest template wins. The visual parent is followed where one exists, otherwise the
            // logical parent. A non-FrameworkElement without a visual parent ends the walk.
            DependencyObject pCurrent = Parent;
            if (Parent != null)
            {
                FrameworkElement pFrame;
                DataTemplate pTest;
                do
                {
                    // local element test first
                    pFrame = pCurrent as FrameworkElement;
                    if (pFrame != null)
                    {
                        pTest = GetDataTemplateInDictionary(pFrame.Resources, ObjectOfType);
                        if ( pTest != null)
                            return (pTest);
                    }

                    if (VisualTreeHelper.GetParent(pCurrent) != null)
                        pCurrent = VisualTreeHelper.GetParent(pCurrent);
                    else
                        pCurrent = (pFrame != null) ? pFrame.Parent : null;
                } while (pCurrent != null);
            }
            // Also reached when Parent is null. Only the top-level application dictionary is
            // searched here, not its merged dictionaries.
            return (GetDataTemplateInDictionary(Application.Current.Resources, ObjectOfType));
        }


        //
        // Helper functions
        //
        internal bool DoCheckIsResource(FrameworkElement Parent, object CheckedResource)
        {
            // The decision is cached. A resource decision always answers true. A local decision
            // answers false only for the same parent instance it was made with, and true for any
            // other.
            if (m_iIsResourceDecided >= 0)
            {
                return ((m_iIsResourceDecided != 0 || !object.ReferenceEquals(Parent, m_pResourceParent)) ? true : false);
            }

            FrameworkElement pUIElement = CheckedResource as FrameworkElement;
            // A named element is taken as a resource without searching any dictionary.
            if (pUIElement != null && !String.IsNullOrEmpty(pUIElement.Name))
            {
                m_pResourceParent = null;
                m_iIsResourceDecided = 1;
                
                return (!String.IsNullOrEmpty(pUIElement.Name));
            }

            // With the secure check switched off, an unnamed object is taken as local for this
            // parent without searching.
            if (WChartDisplay.GetDoSecureResourceCheck() == false)
            {
                m_pResourceParent = Parent;
                m_iIsResourceDecided = 0;
                return (false);
            }

            DependencyObject pCurrent = Parent;
            if (Parent != null )
            {
                FrameworkElement pFrame;
                do
                {
                    pFrame = pCurrent as FrameworkElement;
                    if (pFrame != null) 
                        if ( TestIsInDictionary(pFrame.Resources,CheckedResource))
                        {
                            m_pResourceParent = null;
                            m_iIsResourceDecided = 1;
                            return (true);
                        }

                    if (VisualTreeHelper.GetParent(pCurrent) != null)
                        pCurrent = VisualTreeHelper.GetParent(pCurrent);
                    else
                        pCurrent = (pFrame != null) ? pFrame.Parent : null;
                } while (pCurrent != null );
            }
            if (TestIsInDictionary(Application.Current.Resources, CheckedResource))
            {
                m_pResourceParent = null;
                m_iIsResourceDecided = 1;
                return (true);
            }
            // Merged dictionaries are checked one level deep, and only those of the application
            // dictionary.
            foreach (ResourceDictionary pResourceDictionary in Application.Current.Resources.MergedDictionaries)
            {
                if (TestIsInDictionary(pResourceDictionary, CheckedResource))
                {
                    m_pResourceParent = null;
                    m_iIsResourceDecided = 1;
                    return (true);
                }
            }

            // Not found anywhere, so the object is local, bound to this parent.
            m_pResourceParent = Parent;
            m_iIsResourceDecided = 0;
            return (false);
        }

        internal bool TestIsInDictionary(ResourceDictionary Dict, Object CheckedResource)
        {
            if (Dict == null)
               return (false) ;

            System.Collections.IDictionaryEnumerator pEnumElements = Dict.GetEnumerator();
            if (pEnumElements.MoveNext())
            {
                do
                {
                    // Matched by reference, not by equality.
                    if (object.ReferenceEquals(pEnumElements.Value, CheckedResource))
                    {
                        FrameworkElement pFrame2 = CheckedResource as FrameworkElement;
                        if (pFrame2 != null)
                        {
                            // A found unnamed element gets a generated name so later name tests
                            // treat it as a resource. For example, key "Chart" with counter 100
                            // gives "Chart100". The counter is static and shared by all instances.
                            if (String.IsNullOrEmpty(pFrame2.Name))
                            {
                                long iTempNameCounter = s_iNameCounter;
                                pFrame2.Name = (pEnumElements.Key as String) + iTempNameCounter.ToString();
                                s_iNameCounter++;
                            }
                        }
                        return (true);
                    }
                } while (pEnumElements.MoveNext());
            }
            return (false);
        }

        internal static DataTemplate GetDataTemplateInDictionary(ResourceDictionary Dict, Object ObjectOfType)
        {
            DataTemplate pDataTemplate;
            // Compares the template's DataType text with the object's full type name, so only the
            // exact type matches. A template for a base type or interface is not found.
            string sTypeName = ObjectOfType.GetType().FullName;
            System.Collections.IDictionaryEnumerator pEnumElements = Dict.GetEnumerator();
            if (pEnumElements.MoveNext())
            {
                do
                {
                    pDataTemplate = pEnumElements.Value as DataTemplate;
                    if (pDataTemplate != null)
                        if (pDataTemplate.DataType != null && (pDataTemplate.DataType.ToString() == sTypeName))
                        {
                            return (pDataTemplate);
                        }
                } while (pEnumElements.MoveNext());
            }
            return (null);
        }

        internal void ResetResourceParent()
        {
            // The decision is kept. With a local decision and no parent, any non-null parent now
            // yields true.
            m_pResourceParent = null;
        }


        /// <summary>
        /// The first generated name suffix is 100.
        /// </summary>
        internal static long s_iNameCounter = 100;
        internal int m_iIsResourceDecided;
        internal FrameworkElement m_pResourceParent;
    }
}
