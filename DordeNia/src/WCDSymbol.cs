/*
 * Holds a symbol's shape, size and centring, and writes them into a symbol resource of the same id
 * in each chart display linked to it. SetWChartDisplayReference lists the display, fixes the
 * shared id, writes the three values once and marks the display changed. No change events are
 * subscribed, so later property changes reach a display only through another
 * SetWChartDisplayReference call. RemoveWChartDisplayReference destroys the display's object of
 * that id, unlists the display and clears the resource parent once none is left.
 */
using System;
using System.Collections.Generic;

using System.Windows;
using System.Runtime.InteropServices;


namespace DordeNia
{
    public class WCDSymbol : DependencyObject, IResourceHelper
    {
        /// <summary>
        /// Starts with no display and no resource id; SetWChartDisplayReference fills them in.
        /// </summary>
        public WCDSymbol()
        {
            m_sName = "";
            m_pWCDList = new System.Collections.Generic.List<WChartDisplay >();
            m_sResourceId = null ;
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
        /// The shape is mapped to the resource's SymbolType by name when written, so each member
        /// needs the FSYT_ prefix and a matching ST_ member to take effect.
        /// </summary>
        public static readonly DependencyProperty SymbolTypeProperty = DependencyProperty.Register
            ("SymbolType", typeof(FacSymbolType), typeof(WCDSymbol), new PropertyMetadata(FacSymbolType.FSYT_SQUARE));

        public FacSymbolType SymbolType
        {
            get { return (FacSymbolType)GetValue(SymbolTypeProperty); }
            set { SetValue(SymbolTypeProperty, value); }
        }

        /// <summary>
        /// Default 3; written to the resource as a pixel quantity.
        /// </summary>
        public static readonly DependencyProperty SymbolSizeProperty = DependencyProperty.Register
            ("SymbolSize", typeof(double), typeof(WCDSymbol), new PropertyMetadata(3d));

        public double SymbolSize
        {
            get { return (double)GetValue(SymbolSizeProperty); }
            set { SetValue(SymbolSizeProperty, value); }
        }

        public static readonly DependencyProperty DrawSymbolCenteredProperty = DependencyProperty.Register
            ("DrawSymbolCentered", typeof(bool), typeof(WCDSymbol), new PropertyMetadata(false));

        public bool DrawSymbolCentered
        {
            [return: MarshalAs(UnmanagedType.U1)]
            get { return (bool)GetValue(DrawSymbolCenteredProperty); }
            [param: MarshalAs(UnmanagedType.U1)]
            set { SetValue(DrawSymbolCenteredProperty, value); }
        }

        ////////////////////////////////////
        // End: CStyle style stuff
        ////////////////////////////////////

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
        /// Links the symbol to a display under ResourceId (the first non-empty id names it in every
        /// display); the display's symbol resource of that id gets type, size (pixels) and centring.
        /// </summary>
        public virtual void SetWChartDisplayReference(WChartDisplay pWCD, string ResourceId)
        {
            // Only the first non-empty id is kept and then names the symbol in every display, even
            // when pWCD is null.
            if (String.IsNullOrEmpty(m_sResourceId) && !String.IsNullOrEmpty(ResourceId))
            {
                m_sResourceId = ResourceId;
            }
            // A display without its core is not listed, which differs from the brush, where such
            // displays are listed and skipped on each push.
            if (pWCD == null || pWCD.m_pWCDCore == null)
            {
                return;
            }
            if (!m_pWCDList.Contains(pWCD))
            {
                m_pWCDList.Add(pWCD);
            }
            pWCD.CheckAddReferencedResource(this, m_sResourceId);
            // Without an id the display stays listed, but nothing is written to it.
            if (String.IsNullOrEmpty(m_sResourceId))
            {
                return;
            }
            // The wrapper is disposed as soon as the three values are written.
            using (WP_SymbolResource pSymbolResource = new WP_SymbolResource(WChartDisplay.CLASS_CSymbolResource, m_sResourceId, (CChartDisplay)pWCD))
            {
                // The facade symbol names the same shape as the resource symbol: FSYT_X is ST_X.
                SymbolType eType;
                // Substring(5) drops the five characters of "FSYT_": FSYT_SQUARE gives
                // "ST_SQUARE". If no such member exists, the resource keeps its current symbol
                // type.
                if (Enum.TryParse<SymbolType>("ST_" + SymbolType.ToString().Substring(5), out eType))
                {
                    pSymbolResource.SetSymbolType(eType);
                }
                CQuantity Size = new CQuantity(SymbolSize, QuantityUnit.QU_PIXEL);
                pSymbolResource.SetSize(ref Size);
                pSymbolResource.SetDrawSymbolCentered(DrawSymbolCentered);
            }
            // Marks the display changed only after all values are written, and not at all on the
            // early returns above.
            pWCD.SetChanged();
        }

        /// <summary>
        /// Destroys the display's object of the resource id, unlists the display, and clears the
        /// helper's resource parent when no display is left; there are no handlers to detach.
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
                // Checked even when pWCD was not listed.
                if (m_pWCDList.Count == 0)
                {
                    m_ResourceHelper.m_pResourceParent = null;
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

        // Resource helper
        WResourceHelper m_ResourceHelper;

        #endregion
        //
        // end of members
        // 
        #endregion
    }
}
