using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Interop;
using System.Windows.Documents;
using System.Windows.Controls;

namespace DordeNia
{
    /// <summary>
    /// Wraps a native polygon list; elements are addressed by an opaque void* id, and the list also
    /// carries layout sizing settings.
    /// </summary>
    public class CIPolygonList : CWrapperHelper, IPolygonList
    {

        /// <summary>
        /// Copied in by the constructors or SetIFReference, never allocated here.
        /// </summary>
        public unsafe CalteVik.IPolygonList* Reference;

        public unsafe CIPolygonList():
            base()
        {
            // Base disposal runs only when construction threw before setting the flag.
            bool noexcept = false;
            try
            {
                // No native list is attached until a pointer is supplied.
                Reference = (CalteVik.IPolygonList*)0;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIPolygonList(IntPtr Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                // The address is not checked against the expected type.
                Reference = (CalteVik.IPolygonList*)Arg.ToPointer();
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        public unsafe CIPolygonList(CalteVik.IPolygonList* Arg):
            base()
        {
            bool noexcept = false;
            try
            {
                Reference = Arg;
                noexcept = true;
            }
            finally
            {
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// Replaces the pointer; the previous one is not released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IPolygonList* Arg)
        {
            Reference = Arg;
        }
        /// <summary>
        /// These four no-argument entries take no parameters.
        /// </summary>
        private List<String> BaseObject0_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> ContextGroup1_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> DisplayObject2_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> LayoutableObject3_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetRelativeSize4_Signature()
        {
            List<String> Ret = new List<String>();
            // Relative size is two floats.
            Ret.Add("float");
            Ret.Add("float");
            return Ret;
        }

        private List<String> GetRelativeSize5_Signature()
        {
            List<String> Ret = new List<String>();
            // Get uses the same two-float shape as Set, in the same order.
            Ret.Add("float");
            Ret.Add("float");
            return Ret;
        }

        private List<String> SetKeepAspectRatio6_Signature()
        {
            List<String> Ret = new List<String>();
            // One bool flag.
            Ret.Add("bool");
            return Ret;
        }

        private List<String> GetKeepAspectRatio7_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetMinSize8_Signature()
        {
            List<String> Ret = new List<String>();
            // Minimum size is two CQuantity values.
            Ret.Add("CalteVik::CQuantity");
            Ret.Add("CalteVik::CQuantity");
            return Ret;
        }

        private List<String> GetMinSize9_Signature()
        {
            List<String> Ret = new List<String>();
            // Get uses the same two CQuantity values.
            Ret.Add("CalteVik::CQuantity");
            Ret.Add("CalteVik::CQuantity");
            return Ret;
        }

        private List<String> SetMaxSize10_Signature()
        {
            List<String> Ret = new List<String>();
            // Maximum size follows the same pattern as the minimum.
            Ret.Add("CalteVik::CQuantity");
            Ret.Add("CalteVik::CQuantity");
            return Ret;
        }

        private List<String> GetMaxSize11_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("CalteVik::CQuantity");
            Ret.Add("CalteVik::CQuantity");
            return Ret;
        }

        private List<String> AddElement12_Signature()
        {
            List<String> Ret = new List<String>();
            // Only the element type is given when adding an element.
            Ret.Add("CalteVik::IPolygonList::ElementType");
            return Ret;
        }

        private List<String> GetElementCount13_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> GetNthElementId14_Signature()
        {
            List<String> Ret = new List<String>();
            // An unsigned position selects the element whose id is returned.
            Ret.Add("unsigned int");
            return Ret;
        }

        private List<String> RemoveElement15_Signature()
        {
            List<String> Ret = new List<String>();
            // Elements are removed by their void* id, not by position.
            Ret.Add("void*");
            return Ret;
        }

        private List<String> RemoveElements16_Signature()
        {
            // Removes all elements, so it needs no arguments.
            List<String> Ret = new List<String>();
            return Ret;
        }

        private List<String> SetElementType17_Signature()
        {
            List<String> Ret = new List<String>();
            // Every per-element operation takes the void* id first.
            Ret.Add("void*");
            Ret.Add("CalteVik::IPolygonList::ElementType");
            return Ret;
        }

        private List<String> GetElementType18_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("void*");
            return Ret;
        }

        private List<String> SetData19_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("void*");
            // Element data is a float vector following the id.
            Ret.Add("std::vector<float,std::allocator<float> >");
            return Ret;
        }

        private List<String> GetData20_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("void*");
            // The vector appears as a parameter in Get too, in the same position as in Set.
            Ret.Add("std::vector<float,std::allocator<float> >");
            return Ret;
        }

        private List<String> SetFillStyle21_Signature()
        {
            List<String> Ret = new List<String>();
            // Fill style is named by a string.
            Ret.Add("void*");
            Ret.Add("char*");
            return Ret;
        }

        private List<String> GetFillStyle22_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("void*");
            return Ret;
        }

        private List<String> SetBorderStyle23_Signature()
        {
            List<String> Ret = new List<String>();
            // Border style is also a string.
            Ret.Add("void*");
            Ret.Add("char*");
            return Ret;
        }

        private List<String> GetBorderStyle24_Signature()
        {
            List<String> Ret = new List<String>();
            Ret.Add("void*");
            return Ret;
        }

        private List<String> SetHitId25_Signature()
        {
            List<String> Ret = new List<String>();
            // The hit id is a signed int attached to the element.
            Ret.Add("void*");
            Ret.Add("int");
            return Ret;
        }

        private List<String> GetHitId26_Signature()
        {
            List<String> Ret = new List<String>();
            // Get needs only the element id.
            Ret.Add("void*");
            return Ret;
        }

    } // end of class CIPolygonList

} // end of namespace DordeNia
