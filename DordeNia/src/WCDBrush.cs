/*
 * Holds a background colour, a fill pattern and a pattern foreground colour, and copies them into
 * a style resource of the same id in every chart display linked to it. SetWChartDisplayReference
 * lists the display, fixes the shared resource id, subscribes to the Changed events of the two
 * brushes and pushes the values at once through WCDBrush_BrushChanged. After that, each change of
 * a subscribed brush pushes all three values to every listed display again.
 * RemoveWChartDisplayReference destroys the display's object of that id and unlists the display.
 * When no display is left, it detaches the brush handlers.
 */
using System;
using System.Collections.Generic;

using System.Windows;
using System.Windows.Media;
using System.ComponentModel;
using System.Runtime.InteropServices;

namespace DordeNia
{
    // Implementing the TypeConverter class is not requested, it will just make the editing
    // of the properties easier in the VS designer.
    [TypeConverter(typeof(WCDBrushConverter))]
    public class WCDBrush : DependencyObject, IResourceHelper
    {
        /// <summary>
        /// Starts with no display, no resource id and no brush handlers; only
        /// SetWChartDisplayReference fills them in.
        /// </summary>
        public WCDBrush()
        {
            m_sName = "";
            m_pWCDList = new System.Collections.Generic.List<WChartDisplay >();
            m_sResourceId = null;
            m_BackgroundBrushChanged = null;
            m_PatternBrushChanged = null;
            m_ResourceHelper = new WResourceHelper();
        }

        #region CStyle style stuff

        ///////////////////////////
        // CStyle style stuff
        ///////////////////////////

        public string Name
        {
            get { return m_sName; }
            set { m_sName = value; }
        }

        /// <summary>
        /// The metadata has no change callback, so assigning a new brush does not update linked
        /// displays; only Changed events of the brush instance subscribed at link time trigger a
        /// push.
        /// </summary>
        public static readonly DependencyProperty BackgroundProperty = DependencyProperty.Register
            ("Background", typeof(System.Windows.Media.SolidColorBrush), typeof(WCDBrush), new PropertyMetadata(System.Windows.Media.Brushes.Gray));

        public System.Windows.Media.SolidColorBrush Background
        {
            get { return (System.Windows.Media.SolidColorBrush)GetValue(BackgroundProperty); }
            set { SetValue(BackgroundProperty, value); }
        }

        /// <summary>
        /// Read only when values are pushed, so a new fill pattern reaches the displays with the
        /// next brush change or link call.
        /// </summary>
        public static readonly DependencyProperty FillPatternProperty = DependencyProperty.Register
            ("FillPattern", typeof(FillStyle), typeof(WCDBrush), new PropertyMetadata(FillStyle.FS_SOLID_BRUSH));

        public FillStyle FillPattern
        {
            get { return (FillStyle)GetValue(FillPatternProperty); }
            set { SetValue(FillPatternProperty, value); }
        }

        /// <summary>
        /// The default Transparent brush is frozen, so it is never subscribed and never raises a
        /// push by itself.
        /// </summary>
        public static readonly DependencyProperty PatternForegroundProperty = DependencyProperty.Register
            ("PatternForeground", typeof(System.Windows.Media.SolidColorBrush), typeof(WCDBrush), new PropertyMetadata(System.Windows.Media.Brushes.Transparent));

        public System.Windows.Media.SolidColorBrush PatternForeground
        {
            get { return (System.Windows.Media.SolidColorBrush)GetValue(PatternForegroundProperty); }
            set { SetValue(PatternForegroundProperty, value); }
        }

        ////////////////////////////////////
        // End: CStyle style stuff
        ////////////////////////////////////

        #endregion

        #region event stuff

        // the event handlers
        internal void WCDBrush_BrushChanged(object sender, EventArgs e)
        {
            // Writes the current Background, PatternForeground and FillPattern into the style
            // resource of m_sResourceId in each listed display; runs as the brushes' Changed
            // handler and directly after each link.
            WP_StyleResource pStyleResource;

            // Without a display or a resource id there is nothing to address, so nothing is
            // written.
            if (m_pWCDList.Count == 0 || m_sResourceId == null || m_sResourceId.Length == 0)
            {
                return;
            }

            System.Windows.Media.Color MyColor;
            foreach (WChartDisplay pWCD in m_pWCDList)
            {
                // depending if the resource is referenced by another resource or not
                if (pWCD == null || pWCD.m_pWCDCore == null)
                {
                    // A display without its core object is skipped but stays listed, so it is
                    // updated on a later change once the core exists.
                    continue;
                }
                else if (pWCD.FindObject(m_sResourceId) != null)
                {
                    // The wrapper is built from the id alone when the display already holds an
                    // object of that id, and with the class name "CStyleResource" added when it
                    // does not.
                    pStyleResource = new WP_StyleResource(m_sResourceId, (CChartDisplay)pWCD);
                }
                else
                {
                    pStyleResource = new WP_StyleResource("CStyleResource", m_sResourceId, (CChartDisplay)pWCD);
                }

                // update the background
                if (Background != null)
                {
                    // The brush colour's R, G, B and A bytes go into CColor in that order; the
                    // CColor is disposed right after the setter returns.
                    MyColor = Background.Color;
                    using (CColor col = new CColor(MyColor.R, MyColor.G, MyColor.B, MyColor.A))
                    {
                        // A using variable is read-only and cannot be passed by ref, hence the
                        // local copy.
                        CColor colRef = col;
                        pStyleResource.SetBackground(ref colRef);
                    }
                }
                else
                {
                    // A null Background is written as 0, 0, 0, 0 in the same R, G, B, A order.
                    using (CColor col = new CColor(0, 0, 0, 0))
                    {
                        CColor colRef = col;
                        pStyleResource.SetBackground(ref colRef);
                    }
                }

                // update pattern foreground
                if (PatternForeground != null)
                {
                    // Same conversion as for the background, for the pattern's foreground colour.
                    MyColor = PatternForeground.Color;
                    using (CColor col = new CColor(MyColor.R, MyColor.G, MyColor.B, MyColor.A))
                    {
                        CColor colRef = col;
                        pStyleResource.SetForeground(ref colRef);
                    }
                }
                else
                {
                    using (CColor col = new CColor(0, 0, 0, 0))
                    {
                        CColor colRef = col;
                        pStyleResource.SetForeground(ref colRef);
                    }
                }

                // update fill style
                pStyleResource.SetFillStyle(FillPattern);
            }
        }

        ////////////////////////
        // End: event stuff
        ////////////////////////

        #endregion

        #region IResourceHelper implementation

        //////////////////////////////////
        // IResourceHelper implementation
        //////////////////////////////////
        [return: MarshalAs(UnmanagedType.U1)]
        public virtual bool IsResource(System.Windows.FrameworkElement Parent) { return (m_ResourceHelper.DoCheckIsResource( Parent, this )); }
        /// <summary>
        /// Stores the answer as 1 or 0 in the helper's m_iIsResourceDecided.
        /// </summary>
        public virtual void SetIsResource([MarshalAs(UnmanagedType.U1)] bool bIsResource)
        { 
            int iNewValue;
            if (bIsResource) { iNewValue = (int)(1); } else { iNewValue = (int)(0); };
            m_ResourceHelper.m_iIsResourceDecided = iNewValue;
        }

        /// <summary>
        /// Links the brush to a display under ResourceId (the first non-empty id names it in every
        /// display); the display's style resource of that id is set from the brush now and on each
        /// change of its brushes.
        /// </summary>
        public virtual void SetWChartDisplayReference(WChartDisplay pWCD, string ResourceId)
        {
            // The id is taken only once: after "A" then "B", the brush keeps "A" for every
            // display. This happens even when pWCD is null.
            if (String.IsNullOrEmpty(m_sResourceId) && !String.IsNullOrEmpty(ResourceId))
            {
                m_sResourceId = ResourceId;
            }
            if (pWCD == null)
            {
                return;
            }
            // Each display is listed at most once, so one brush change writes to it once.
            if (!m_pWCDList.Contains(pWCD))
            {
                m_pWCDList.Add(pWCD);
            }
            // Called on every link, also for displays already listed, and possibly with a null id.
            pWCD.CheckAddReferencedResource(this, m_sResourceId);
            // Subscribes only once per brush slot, and only to unfrozen brushes, since a frozen
            // brush cannot change. The handler stays on the instance subscribed here even if
            // Background is later replaced.
            if (m_BackgroundBrushChanged == null && Background != null && !Background.IsFrozen)
            {
                m_BackgroundBrushChanged = new EventHandler(WCDBrush_BrushChanged);
                Background.Changed += m_BackgroundBrushChanged;
            }
            if (m_PatternBrushChanged == null && PatternForeground != null && !PatternForeground.IsFrozen)
            {
                m_PatternBrushChanged = new EventHandler(WCDBrush_BrushChanged);
                PatternForeground.Changed += m_PatternBrushChanged;
            }
            // Pushes to all listed displays, not only the one just added.
            WCDBrush_BrushChanged(this, EventArgs.Empty);
        }

        /// <summary>
        /// Removes the object of the resource id from the display, unlists it, and once the list is
        /// empty clears the helper's resource parent and detaches both handlers.
        /// </summary>
        public virtual void RemoveWChartDisplayReference(WChartDisplay pWCD)
        {
            if (pWCD != null)
            {
                if (m_pWCDList.Contains(pWCD))
                {
                    if (m_sResourceId != null && 0 < m_sResourceId.Length)
                    {
                        if (pWCD.FindObject(m_sResourceId) != null)
                        {
                            pWCD.DestroyObject(m_sResourceId);
                        }
                    }
                    m_pWCDList.Remove(pWCD);
                }
                // Checked even when pWCD was not listed, so a call with an unknown display can
                // still run the cleanup when the list is empty.
                if (m_pWCDList.Count == 0)
                {
                    m_ResourceHelper.m_pResourceParent = null;
                    if (Background != null && !Background.IsFrozen &&  m_BackgroundBrushChanged != null)
                    {
                        Background.Changed -= m_BackgroundBrushChanged;
                        m_BackgroundBrushChanged = null;
                    }
                    if (PatternForeground != null && !PatternForeground.IsFrozen && m_PatternBrushChanged != null)
                    {
                        PatternForeground.Changed -= m_PatternBrushChanged;
                        m_PatternBrushChanged = null;
                    }
                }
            }
        }

        /// <summary>
        /// Null until a non-empty id has been given to SetWChartDisplayReference.
        /// </summary>
        internal string GetResourceObjectId()
        {
            return (m_sResourceId);
        }

        //
        // members
        // 
        #region members

        ///////////////////////////
        // CStyle style stuff
        ///////////////////////////
        string m_sName;

        /// <summary>
        /// the list of WCD that reference this resource
        /// </summary>
        List<WChartDisplay> m_pWCDList;

        /// <summary>
        /// the resource object id
        /// </summary>
        String m_sResourceId;

        // the event handlers
        EventHandler m_BackgroundBrushChanged;
        /// <summary>
        /// Both fields wrap WCDBrush_BrushChanged. They are kept so the same delegates can be
        /// removed, and they are non-null from subscription until removal, which blocks a second
        /// subscription.
        /// </summary>
        EventHandler m_PatternBrushChanged;

        // Resource helper
        WResourceHelper m_ResourceHelper;

        #endregion
        //
        // end of members
        // 
        #endregion
    }
}
