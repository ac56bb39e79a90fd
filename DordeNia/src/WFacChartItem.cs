/*
 * Keeps a WPF items control's children in a private list, index-aligned with Items, which also
 * serves as its visual children, and updates that list on every Items change. Each entry is either
 * the item itself, when it already is a WFacChartItem, or content loaded from a data template, and
 * it gets a name on the way in. Attaching a WChartDisplay through SetWChartDisplayReference runs
 * DoCreateItem and then attaches the children, while passing null releases clone names, detaches
 * children and referenced resources, and clears the reference. Derived items override DoCreateItem
 * and DoDestroyItem and use WatchTables, UpdateProperties and CheckAddReferencedResource during
 * creation.
 */
using System;
using System.Windows;
using System.Windows.Media;
using System.Windows.Controls;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.Reflection;

namespace DordeNia
{
    public class WFacChartItem : ItemsControl
    {
        /// <summary>
        /// One counter shared by every instance, appended to generated names and incremented on
        /// each use, so the same base yields different names; e.g. parent "Chart", item "Bar",
        /// counter 3 gives "Chart_Bar3" and the next gets 4.
        /// </summary>
        static protected int s_iNameIndex = 0;

        public WFacChartItem()
            : base()
        {
            m_pWCD = null;
            m_ChartItems = null;
            m_ReferencedResources = new List<IResourceHelper>();
            this.Focusable = false;

            // Starts empty, so VisualChildrenCount is 0 until Items changes.
            m_ChartItems = new Collection<WFacChartItem>();
            m_sChartId = "";
            m_sCloneOriginId = "";
            m_bNameIsGenerated = false;
            m_bInCreateCall = false;
            m_bIsClone = false;
            m_bIsCloneOrigin = false;
        }

        /// <summary>
        /// Passed down unchanged to every child on attach.
        /// </summary>
        protected string m_sChartId;
        /// <summary>
        /// Null while the item is not created; checked before every display call.
        /// </summary>
        protected WChartDisplay m_pWCD;
        /// <summary>
        /// Set only when a clone name was obtained from the display, so destroy can hand that name
        /// back.
        /// </summary>
        protected string m_sCloneOriginId;
        /// <summary>
        /// Lets a generated name be regenerated when the item is placed under a new parent, while
        /// explicit names stay.
        /// </summary>
        protected bool m_bNameIsGenerated;
        protected bool m_bInCreateCall;
        protected bool m_bIsClone;
        protected bool m_bIsCloneOrigin;
        /// <summary>
        /// Same index as Items; may hold null slots where no chart item could be created.
        /// </summary>
        protected Collection<WFacChartItem> m_ChartItems;
        protected List<IResourceHelper> m_ReferencedResources;
        
        /// <summary>
        /// Create runs only on the transition from no display to a display and only when Name is
        /// non-empty; with an empty Name the display is still stored but DoCreateItem is not
        /// called.
        /// </summary>
        internal void SetWChartDisplayReference(WChartDisplay pWCD, string ChartId)
        {
            m_sChartId = ChartId;

            // A null display when already detached falls to the else branch and just stores null
            // again.
            if (pWCD == null && m_pWCD != null) // destroy
            {
                if (!string.IsNullOrEmpty(m_sCloneOriginId))
                {
                    // Runs while m_pWCD is still set, because the release goes through the
                    // display.
                    m_pWCD.ReleaseNameForClone(this.Name, m_sCloneOriginId);
                }

                // DoDestroyItem needs m_pWCD to detach resources, so the reference is cleared only
                // afterwards.
                DoDestroyItem();
                foreach (WFacChartItem WFCI in m_ChartItems)
                {
                    if (WFCI != null) WFCI.SetWChartDisplayReference(null, "");
                }
                m_pWCD = null;
            }
            else // create
            {
                if (m_pWCD == null && pWCD != null && Name != "")
                {
                    // Stored before DoCreateItem so overrides and CheckAddReferencedResource can
                    // reach the display.
                    m_pWCD = pWCD;

                    DoCreateItem();

                    foreach (WFacChartItem WFCI in m_ChartItems)
                    {
                        // Children are created only after their parent.
                        if (WFCI != null) WFCI.SetWChartDisplayReference(m_pWCD, m_sChartId);
                    }
                }
                m_pWCD = pWCD;
            }
        }

        protected override void OnItemsChanged(NotifyCollectionChangedEventArgs e)
        {
            // Everything is detached and the list rebuilt from Items with indices 0 to n-1.
            if (e.Action == NotifyCollectionChangedAction.Reset)
            {
                foreach (WFacChartItem WFCI in m_ChartItems)
                {
                    if (WFCI != null)
                    {
                        WFCI.SetWChartDisplayReference(null, "");
                        RemoveVisualChild(WFCI);
                    }
                }
                m_ChartItems.Clear();

                int i = 0;
                foreach (object MyObject in this.Items)
                {
                    DoCreateChartItem(MyObject, i);

                    ++i;
                }
            }
            else if (e.Action == NotifyCollectionChangedAction.Add || e.Action == NotifyCollectionChangedAction.Replace)
            {
                // For an insert inside the list a null placeholder is inserted so
                // DoCreateChartItem overwrites that slot; e.g. [A,B] with X added at 1 becomes
                // [A,null,B] and then [A,X,B]. Past the end the item is appended.
                int i = e.NewStartingIndex;

                foreach (object NewObject in e.NewItems)
                {
                    if (m_ChartItems.Count > i)
                    {
                        if (e.Action == NotifyCollectionChangedAction.Add)
                        {
                            m_ChartItems.Insert(i, null);
                        }
                        else
                        {
                            // The replaced item is detached and its slot is overwritten by
                            // DoCreateChartItem.
                            WFacChartItem OldItem = m_ChartItems[i] as WFacChartItem;
                            if (OldItem != null)
                            {
                                OldItem.SetWChartDisplayReference(null, "");
                                RemoveVisualChild(OldItem);
                            }
                        }
                    }

                    DoCreateChartItem(NewObject, i);

                    ++i;
                }
            }
            else if (e.Action == NotifyCollectionChangedAction.Remove)
            {
                // The index stays fixed because later items shift down; removing two at 1 from
                // [A,B,C,D] removes at 1 twice and leaves [A,D].
                int iRemIdx = e.OldStartingIndex;

                for (int i = 0; i < e.OldItems.Count; ++i)
                {
                    if (m_ChartItems.Count > iRemIdx)
                    {
                        WFacChartItem RemItem = m_ChartItems[iRemIdx];
                        if (RemItem != null)
                        {
                            RemItem.SetWChartDisplayReference(null, "");
                            RemoveVisualChild(RemItem);
                        }

                        m_ChartItems.RemoveAt(iRemIdx);
                    }
                }
            }
            else if (e.Action == NotifyCollectionChangedAction.Move)
            {
                // Moves entries last to first, padding with nulls when the target lies beyond the
                // end.
                for (int i = e.OldItems.Count - 1; i >= 0; --i)
                {
                    if (e.NewStartingIndex + i >= m_ChartItems.Count)
                    {
                        do
                        {
                            m_ChartItems.Add(null);
                        }
                        while (e.NewStartingIndex + i >= m_ChartItems.Count);
                    }

                    WFacChartItem MoveItem = m_ChartItems[e.OldStartingIndex + i];

                    m_ChartItems.RemoveAt(e.OldStartingIndex + i);
                    m_ChartItems.Insert(e.NewStartingIndex + i, MoveItem);
                }
            }

            if (m_pWCD != null)
            {
                // Any change to the children asks the display to update.
                m_pWCD.SetUpdate(true);
            }
        }

        protected override void OnItemTemplateChanged(DataTemplate oldTemplate, DataTemplate newTemplate)
        {
            base.OnItemTemplateChanged(oldTemplate, newTemplate);

            if (oldTemplate != newTemplate)
            {
                // Children built from the old template are discarded and rebuilt.
                this.OnItemsChanged(new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
            }
        }

        protected override void OnItemTemplateSelectorChanged(DataTemplateSelector oldTemplateSelector, DataTemplateSelector newTemplateSelector)
        {
            base.OnItemTemplateSelectorChanged(oldTemplateSelector, newTemplateSelector);

            if (oldTemplateSelector != newTemplateSelector)
            {
                this.OnItemsChanged(new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
            }
        }

        protected override int VisualChildrenCount
        {
            get { return m_ChartItems.Count; }
        }

        /// <summary>
        /// Only the upper bound is checked here; a null slot is returned as null.
        /// </summary>
        protected override Visual GetVisualChild(int index)
        {
            if (index >= m_ChartItems.Count)
            {
                throw new ArgumentOutOfRangeException();
            }

            return m_ChartItems[index];
        }

        /// <summary>
        /// Called once per attach, with m_pWCD already set and before the children are attached.
        /// </summary>
        protected virtual void DoCreateItem()
        {
        }

        /// <summary>
        /// For DoCreateItem: Handler watches each style table from now on (DoDestroyItem stops that)
        /// and is handed the table's present content.
        /// </summary>
        protected void WatchTables(NotifyCollectionChangedEventHandler Handler, params INotifyCollectionChanged[] Tables)
        {
            foreach (INotifyCollectionChanged Table in Tables)
            {
                // Null tables are skipped; the Reset call lets the handler load each table's
                // content at once.
                if (Table == null)
                    continue;
                Table.CollectionChanged += Handler;
                Handler(Table, new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
            }
        }

        /// <summary>
        /// For DoCreateItem: Update is called with the name of each of the properties that is set.
        /// </summary>
        protected void UpdateProperties(Action<string> Update, params DependencyProperty[] Properties)
        {
            foreach (DependencyProperty Property in Properties)
            {
                // Only properties whose value is not null are reported, by their registered name.
                if (GetValue(Property) != null)
                    Update(Property.Name);
            }
        }

        /// <summary>
        /// Detaches children, tells each referenced resource to drop this display, clears the list
        /// and resets both clone flags.
        /// </summary>
        protected virtual void DoDestroyItem()
        {
            foreach (WFacChartItem WFCI in m_ChartItems)
            {
                if (WFCI != null) WFCI.SetWChartDisplayReference(null, "");
            }

            foreach (IResourceHelper RH in m_ReferencedResources)
            {
                if (RH != null)
                {
                    RH.RemoveWChartDisplayReference(m_pWCD);
                }
            }
            m_ReferencedResources.Clear();

            m_bIsClone = false;
            m_bIsCloneOrigin = false;
        }

        /// <summary>
        /// Walks up through parents that are chart items; the base does nothing else, so an
        /// override at some level handles the notice.
        /// </summary>
        protected virtual void NotifyNewChild()
        {
            WFacChartItem InstanceParent = this.VisualParent as WFacChartItem;
            if (InstanceParent != null)
            {
                InstanceParent.NotifyNewChild();
            }
        }

        /// <summary>
        /// Renames this item and then its whole subtree, each child using the new name of its
        /// parent; a clone origin name from the display takes priority.
        /// </summary>
        protected virtual void AdaptGeneratedName(WFacChartItem parent, WChartDisplay pWCD)
        {
            if (!TryGetNameFromCloneOrigin(pWCD))
            {
                string MyName = (Name != null) ? Name : "";
                Name = parent.Name + "_" + MyName + (s_iNameIndex).ToString().Trim();
                ++s_iNameIndex;
                m_bNameIsGenerated = true;
            }

            Collection<WFacChartItem> Items = this.m_ChartItems;
            if (Items != null)
            {
                foreach (WFacChartItem WFCI in Items)
                {
                    if (WFCI != null) WFCI.AdaptGeneratedName(this, pWCD);
                }
            }
        }

        /// <summary>
        /// Skips null elements, elements that are resources of this item, and elements already in
        /// ListVC, so each element is added as a visual child once.
        /// </summary>
        protected virtual void CheckAddVisualChildren(List<Visual> ListVC, FrameworkElement NewElement)
        {
            if (NewElement == null)
            {
                return;
            }

            if (WResourceHelper.CheckIsResource(this, NewElement))
            {
                return;
            }

            if (ListVC.Contains(NewElement))
            {
                return;
            }

            this.AddVisualChild(NewElement);
            ListVC.Add(NewElement);
        }

        protected bool TryGetNameFromCloneOrigin(WChartDisplay pWCD) // use reflection to find CloneOrigin property
        {
            if (pWCD == null)
            {
                return false;
            }

            // Looks up a public string property named CloneOriginId on the runtime type, so only
            // subclasses declaring it can get clone names.
            PropertyInfo CloneOriginPropertyInfo = this.GetType().GetProperty("CloneOriginId", System.Type.GetType("System.String"));
            if (CloneOriginPropertyInfo != null && CloneOriginPropertyInfo.GetValue(this, null) != null)
            {
                string sOrigin = (string)CloneOriginPropertyInfo.GetValue(this, null);
                if (!string.IsNullOrEmpty(sOrigin))
                {
                    m_sCloneOriginId = sOrigin;

                    // The display hands out the name; the origin is recorded so destroy can
                    // release it.
                    Name = pWCD.RequestUniqueNameForClone(sOrigin);
                    m_bNameIsGenerated = true;

                    return true;
                }
            }
            
            return false;
        }

        protected void CheckAddReferencedResource(IResourceHelper pResource, string ResourceName)
        {
            if (pResource == null)
            {
                return;
            }

            // The resource always gets the display reference first, even when m_pWCD is null.
            pResource.SetWChartDisplayReference(m_pWCD, ResourceName);

            // If the resource reports itself as a resource of this item and a display is attached,
            // the display tracks it; otherwise it is kept here, without duplicates, to be detached
            // on destroy.
            if (pResource.IsResource(this) && m_pWCD != null)
            {
                m_pWCD.CheckAddReferencedResource(pResource, ResourceName);
            }
            else
            {
                if (!m_ReferencedResources.Contains(pResource))
                {
                    m_ReferencedResources.Add(pResource);
                }
            }
        }

        /// <summary>
        /// Uses the object directly when it is a chart item, otherwise loads a template; nothing is
        /// stored when neither produces a chart item.
        /// </summary>
        private void DoCreateChartItem(object MyObject, int iIndex)
        {
            WFacChartItem Item = MyObject as WFacChartItem;
            DataTemplate DT = null;

            // With ItemsSource and no template set, a template is looked up by the object's type.
            if (this.ItemsSource != null && this.ItemTemplate == null && this.ItemTemplateSelector == null)
            {
                DT = WResourceHelper.GetDataTemplateForType(this, MyObject);
            }

            if (Item == null && ((ItemTemplate != null || ItemTemplateSelector != null || DT != null) && MyObject != null))
            {
                // Order of choice: type template, then ItemTemplate, then ItemTemplateSelector.
                DataTemplate DT2 = (DT != null) ? DT : ItemTemplate;
                DT = DT2;

                if (DT2 == null)
                {
                    DT = ItemTemplateSelector.SelectTemplate(MyObject, GetContainerForItemOverride());
                }

                DependencyObject DO = null;
                if (DT != null)
                {
                    DO = DT.LoadContent();
                }

                if (DO != null)
                {
                    Item = DO as WFacChartItem;
                    if (Item != null)
                    {
                        // A non-empty Name string property on the data object gives an explicit
                        // name; an empty one gives this name, the template item's name and the
                        // counter.
                        PropertyInfo NameProperty = MyObject.GetType().GetProperty("Name", System.Type.GetType("System.String"));
                        if (NameProperty != null && NameProperty.GetValue(MyObject, null) != null)
                        {
                            string newName = (string)NameProperty.GetValue(MyObject, null);
                            if (newName != null && newName != "")
                            {
                                Item.Name = newName;
                                Item.m_bNameIsGenerated = false;
                            }
                            else
                            {
                                Item.Name = Name + "_" + Item.Name + (s_iNameIndex).ToString().Trim();
                                ++s_iNameIndex;
                                Item.m_bNameIsGenerated = true;
                            }
                        }
                        else
                        {
                            // Without a Name property, a clone origin name is tried, then this
                            // name plus the counter.
                            Item.TryGetNameFromCloneOrigin(m_pWCD);
                            if (Item.Name == null || Item.Name == "")
                            {
                                Item.Name = Name + "_" + (s_iNameIndex).ToString().Trim();
                                Item.m_bNameIsGenerated = true;
                                ++s_iNameIndex;
                            }
                        }
                        Item.DataContext = MyObject;

                        if (DT != null && Item.m_ChartItems != null)
                        {
                            foreach (WFacChartItem subItem in Item.m_ChartItems)
                            {
                                // Children inside the template take names based on the new item.
                                if (subItem != null) subItem.AdaptGeneratedName(Item, m_pWCD);
                            }
                        }
                    }
                }
            }
            else if (Item != null)
            {
                // Explicit names are kept; empty or generated ones are rebuilt under this parent.
                if (Item.Name == null || Item.Name == "" || Item.m_bNameIsGenerated == true)
                {
                    Item.AdaptGeneratedName(this, m_pWCD);
                }
            }

            if (Item != null)
            {
                this.AddVisualChild(Item);

                // The slot exists after a placeholder or replace, so it is overwritten; otherwise
                // the item is appended.
                if (m_ChartItems.Count > iIndex)
                {
                    m_ChartItems[iIndex] = Item;
                }
                else
                {
                    m_ChartItems.Add(Item);
                }

                // Attached last, after naming, so the non-empty Name check in
                // SetWChartDisplayReference passes.
                Item.SetWChartDisplayReference(m_pWCD, m_sChartId);
            }
        }
    }
}
