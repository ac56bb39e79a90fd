/*
 * Lets managed code build and query a native polygon list through one stored pointer, forwarding
 * each call with CallNative. The list-level methods cover relative size, aspect ratio, min and max
 * size, and access to the base, context-group, display and layoutable interfaces as smart-pointer
 * wrappers. Elements are added by type, counted, listed by position and removed one by one or all
 * together. Each per-element setter and getter takes the element handle as its first argument.
 * Handles and other ref arguments are boxed into the argument array and copied back from it after
 * every call.
 */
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

        /// <summary>
        /// base() has already run when the try begins, so only the assignment below can cause the
        /// disposal.
        /// </summary>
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
                // A constructor that throws leaves no object for a caller to dispose, so the
                // cleanup runs here.
                if (noexcept == false) { base.Dispose(true); }
            }
        }

        /// <summary>
        /// IntPtr.Zero gives a null pointer, the same as the parameterless form.
        /// </summary>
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

        /// <summary>
        /// Stores Arg directly. Nothing in this class frees the native list.
        /// </summary>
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
            // Because Reference is the only state, this one assignment moves all later calls to
            // the new list.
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

        /// <summary>
        /// Each interface accessor has a matching empty list, while its smart-pointer return type
        /// is passed to CallNative separately.
        /// </summary>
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

        /// <summary>
        /// Width first, then height, matching the order in SetRelativeSize's argument array.
        /// </summary>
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

        /// <summary>
        /// The two CQuantity values are width then height, in the order SetMinSize boxes them.
        /// </summary>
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

        /// <summary>
        /// An element is created from its type alone. The handle that comes back is what the
        /// per-element methods later take as pElement.
        /// </summary>
        private List<String> AddElement12_Signature()
        {
            List<String> Ret = new List<String>();
            // Only the element type is given when adding an element.
            Ret.Add("CalteVik::IPolygonList::ElementType");
            return Ret;
        }

        /// <summary>
        /// An empty list; the count is returned as "int".
        /// </summary>
        private List<String> GetElementCount13_Signature()
        {
            List<String> Ret = new List<String>();
            return Ret;
        }

        /// <summary>
        /// A position, not a handle; GetNthElementId turns it into the element's handle.
        /// </summary>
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

        /// <summary>
        /// The handle comes first, then the new element type.
        /// </summary>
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

        /// <summary>
        /// The handle, then the vertices as a float vector.
        /// </summary>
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

        /// <summary>
        /// The style id is a string described as "char*", after the handle.
        /// </summary>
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

        /// <summary>
        /// The handle, then the int that is stored as the hit id.
        /// </summary>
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

        /// <summary>
        /// Each interface accessor casts the result to its smart-pointer type. This is a reference
        /// conversion, so a null result from CallNative is returned as null.
        /// </summary>
        public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
            return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
        }

        /// <summary>
        /// The native return type string names the CSmartPtr instance for CContextGroup and
        /// IContextGroup. The managed Type given alongside it is the matching wrapper class.
        /// </summary>
        public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
            return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
        }

        /// <summary>
        /// Same pattern for the display-object interface.
        /// </summary>
        public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
            return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
        }

        /// <summary>
        /// Same pattern for the layoutable-object interface.
        /// </summary>
        public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
            return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
        }

        /// <summary>
        /// For example, SetRelativeSize(0.5f, 0.25f) boxes { 0.5f, 0.25f } into the two "float"
        /// slots.
        /// </summary>
        public virtual unsafe void SetRelativeSize(float fWidth, float fHeight)
        {
            object[] __Args = new object[] { fWidth, fHeight };
            CallNative(Reference, "SetRelativeSize", SetRelativeSize4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The current width and height go in and are unboxed back out. A slot that CallNative
        /// leaves unchanged returns the caller's own value.
        /// </summary>
        public virtual unsafe void GetRelativeSize(ref float fWidth, ref float fHeight)
        {
            object[] __Args = new object[] { fWidth, fHeight };
            CallNative(Reference, "GetRelativeSize", GetRelativeSize5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            // Each unboxing cast needs a boxed float in its slot.
            fWidth = (float)__Args[0]; fHeight = (float)__Args[1];
        }

        public virtual unsafe void SetKeepAspectRatio(bool bKeepAspectRatio)
        {
            object[] __Args = new object[] { bKeepAspectRatio };
            CallNative(Reference, "SetKeepAspectRatio", SetKeepAspectRatio6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// Unboxes a bool, so CallNative must return exactly a boxed bool.
        /// </summary>
        public virtual unsafe bool GetKeepAspectRatio()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetKeepAspectRatio", GetKeepAspectRatio7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
            return (bool)__RetVal;
        }

        /// <summary>
        /// Even the setter takes its CQuantity values by ref and copies both slots back after the
        /// call.
        /// </summary>
        public virtual unsafe void SetMinSize(ref CQuantity qMinWidth, ref CQuantity qMinHeight)
        {
            object[] __Args = new object[] { qMinWidth, qMinHeight };
            CallNative(Reference, "SetMinSize", SetMinSize8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qMinWidth = (CQuantity)__Args[0]; qMinHeight = (CQuantity)__Args[1];
        }

        /// <summary>
        /// Same two-slot write-back as SetMinSize, under the native name "GetMinSize".
        /// </summary>
        public virtual unsafe void GetMinSize(ref CQuantity qMinWidth, ref CQuantity qMinHeight)
        {
            object[] __Args = new object[] { qMinWidth, qMinHeight };
            CallNative(Reference, "GetMinSize", GetMinSize9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qMinWidth = (CQuantity)__Args[0]; qMinHeight = (CQuantity)__Args[1];
        }

        /// <summary>
        /// Maximum size mirrors the minimum: two CQuantity values, boxed in and copied back.
        /// </summary>
        public virtual unsafe void SetMaxSize(ref CQuantity qMaxWidth, ref CQuantity qMaxHeight)
        {
            object[] __Args = new object[] { qMaxWidth, qMaxHeight };
            CallNative(Reference, "SetMaxSize", SetMaxSize10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qMaxWidth = (CQuantity)__Args[0]; qMaxHeight = (CQuantity)__Args[1];
        }

        public virtual unsafe void GetMaxSize(ref CQuantity qMaxWidth, ref CQuantity qMaxHeight)
        {
            object[] __Args = new object[] { qMaxWidth, qMaxHeight };
            CallNative(Reference, "GetMaxSize", GetMaxSize11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            qMaxWidth = (CQuantity)__Args[0]; qMaxHeight = (CQuantity)__Args[1];
        }

        /// <summary>
        /// The result is described to CallNative as typeof(uint) and "unsigned int". It is returned
        /// as ValueType, and the cast keeps the boxed object, so the caller gets the box itself.
        /// </summary>
        public virtual unsafe ValueType AddElement(ElementType eType)
        {
            object[] __Args = new object[] { eType };
            // The cast to ValueType is a reference conversion, so a null result passes through as
            // null rather than throwing.
            object __RetVal = CallNative(Reference, "AddElement", AddElement12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (ValueType)__RetVal;
        }

        /// <summary>
        /// The count is an int while GetNthElementId takes a uint, so a loop from 0 to
        /// GetElementCount() - 1 needs a cast, as in GetNthElementId((uint)i).
        /// </summary>
        public virtual unsafe int GetElementCount()
        {
            object[] __Args = new object[] { };
            object __RetVal = CallNative(Reference, "GetElementCount", GetElementCount13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            return (int)__RetVal;
        }

        /// <summary>
        /// Forwards the position and returns the boxed result without unboxing, the same way
        /// AddElement does.
        /// </summary>
        public virtual unsafe ValueType GetNthElementId(uint uIndex)
        {
            object[] __Args = new object[] { uIndex };
            object __RetVal = CallNative(Reference, "GetNthElementId", GetNthElementId14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(uint), "unsigned int", __Args);
            return (ValueType)__RetVal;
        }

        /// <summary>
        /// The handle is passed by ref and read back from slot 0, so if CallNative replaces that
        /// slot, the caller's handle variable changes too.
        /// </summary>
        public virtual unsafe void RemoveElement(ref ValueType pElement)
        {
            object[] __Args = new object[] { pElement };
            CallNative(Reference, "RemoveElement", RemoveElement15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0];
        }

        /// <summary>
        /// Takes no arguments and forwards under the native name "RemoveElements", apart from the
        /// single-element RemoveElement.
        /// </summary>
        public virtual unsafe void RemoveElements()
        {
            object[] __Args = new object[] { };
            CallNative(Reference, "RemoveElements", RemoveElements16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        }

        /// <summary>
        /// The handle is boxed first and the type second. Only the handle is read back, since eType
        /// is not a ref parameter.
        /// </summary>
        public virtual unsafe void SetElementType(ref ValueType pElement, ElementType eType)
        {
            object[] __Args = new object[] { pElement, eType };
            CallNative(Reference, "SetElementType", SetElementType17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0];
        }

        /// <summary>
        /// Returns the element type by unboxing, which needs a boxed ElementType, and also writes
        /// the handle back from slot 0.
        /// </summary>
        public virtual unsafe ElementType GetElementType(ref ValueType pElement)
        {
            object[] __Args = new object[] { pElement };
            object __RetVal = CallNative(Reference, "GetElementType", GetElementType18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ElementType), "CalteVik::IPolygonList::ElementType", __Args);
            pElement = (ValueType)__Args[0];
            return (ElementType)__RetVal;
        }

        /// <summary>
        /// Both the handle and the vertex list are ref, so both slots are copied back after the
        /// call.
        /// </summary>
        public virtual unsafe void SetData(ref ValueType pElement, ref List<float> vertices)
        {
            object[] __Args = new object[] { pElement, vertices };
            CallNative(Reference, "SetData", SetData19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0]; vertices = (List<float>)__Args[1];
        }

        /// <summary>
        /// The caller's list goes into slot 1 and whatever is in that slot after the call is handed
        /// back. For example, a list replaced by CallNative reaches the caller as vertices.
        /// </summary>
        public virtual unsafe void GetData(ref ValueType pElement, ref List<float> vertices)
        {
            object[] __Args = new object[] { pElement, vertices };
            CallNative(Reference, "GetData", GetData20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0]; vertices = (List<float>)__Args[1];
        }

        /// <summary>
        /// The style id string goes in slot 1 unchanged; only the handle is read back.
        /// </summary>
        public virtual unsafe void SetFillStyle(ref ValueType pElement, string pStyleId)
        {
            object[] __Args = new object[] { pElement, pStyleId };
            CallNative(Reference, "SetFillStyle", SetFillStyle21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0];
        }

        /// <summary>
        /// The (string) cast is a reference conversion, so a null style comes back as null rather
        /// than throwing.
        /// </summary>
        public virtual unsafe string GetFillStyle(ref ValueType pElement)
        {
            object[] __Args = new object[] { pElement };
            object __RetVal = CallNative(Reference, "GetFillStyle", GetFillStyle22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            pElement = (ValueType)__Args[0];
            return (string)__RetVal;
        }

        /// <summary>
        /// Same shape as SetFillStyle, forwarded under "SetBorderStyle".
        /// </summary>
        public virtual unsafe void SetBorderStyle(ref ValueType pElement, string pStyleId)
        {
            object[] __Args = new object[] { pElement, pStyleId };
            CallNative(Reference, "SetBorderStyle", SetBorderStyle23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0];
        }

        /// <summary>
        /// Returns the border style string; null passes through the cast unchanged.
        /// </summary>
        public virtual unsafe string GetBorderStyle(ref ValueType pElement)
        {
            object[] __Args = new object[] { pElement };
            object __RetVal = CallNative(Reference, "GetBorderStyle", GetBorderStyle24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
            pElement = (ValueType)__Args[0];
            return (string)__RetVal;
        }

        /// <summary>
        /// The hit id is any int, negatives included, and the wrapper does not check it.
        /// </summary>
        public virtual unsafe void SetHitId(ref ValueType pElement, int iHitId)
        {
            object[] __Args = new object[] { pElement, iHitId };
            CallNative(Reference, "SetHitId", SetHitId25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
            pElement = (ValueType)__Args[0];
        }

        /// <summary>
        /// Unboxes an int, so CallNative must return a boxed int. The handle is written back before
        /// the return.
        /// </summary>
        public virtual unsafe int GetHitId(ref ValueType pElement)
        {
            object[] __Args = new object[] { pElement };
            object __RetVal = CallNative(Reference, "GetHitId", GetHitId26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(int), "int", __Args);
            pElement = (ValueType)__Args[0];
            return (int)__RetVal;
        }
    } // end of class CIPolygonList

} // end of namespace DordeNia
