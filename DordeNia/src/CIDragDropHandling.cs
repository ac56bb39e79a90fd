/*
 * Wraps a pointer to a native drag-and-drop handler and forwards each interface call to it through
 * CallNative, inherited from CWrapperHelper. Each forwarding method boxes its ref arguments into
 * an object array. It then passes CallNative the pointer, the method name, a list of native
 * parameter type names, its own MethodInfo and the return type. Afterwards it copies the array
 * elements back into the ref parameters, so values changed on the native side reach the caller.
 * Reference must be set, by a constructor or SetIFReference, before any forwarding call is useful.
 */
using System;
using CalteVik;
namespace DordeNia
{
using System.Collections.Generic;

public class CIDragDropHandling : CWrapperHelper, IDragDropHandling
{
    /// <summary>
    /// Target of every forwarded call; it stays null after the parameterless constructor until
    /// SetIFReference assigns it.
    /// </summary>
    public unsafe CalteVik.IDragDropHandling* Reference;
    
    public unsafe CIDragDropHandling()
    {
        bool success = false;
        
        try
        {
            Reference = null;
            success = true;
        }
        finally
        {
            // Dispose(true) runs only when the try body threw before success was set, so a
            // half-built wrapper is released.
            if(!success)
                Dispose(true);
        }
    }
    
    public unsafe CIDragDropHandling(System.IntPtr Arg)
    {
        bool success = false;
        
        try
        {
            // ToPointer reinterprets the handle as a typed pointer; IntPtr.Zero therefore yields a
            // null Reference.
            Reference = (CalteVik.IDragDropHandling*)Arg.ToPointer();
            success = true;
        }
        finally
        {
            if(!success)
                Dispose(true);
        }
    }
    
    public unsafe CIDragDropHandling(CalteVik.IDragDropHandling* Arg)
    {
        bool success = false;
        
        try
        {
            Reference = Arg;
            success = true;
        }
        finally
        {
            if(!success)
                Dispose(true);
        }
    }
    
    /// <summary>
    /// Plain assignment with no null check, so later calls go to whichever native object was set
    /// last.
    /// </summary>
    public unsafe void SetIFReference(CalteVik.IDragDropHandling* Arg)
    {
        Reference = Arg;
    }

    /// <summary>
    /// Native type names for each argument, in the same order as the __Args array built in
    /// aboutToBeDragged: six entries for six arguments.
    /// </summary>
    private List<string> aboutToBeDragged0_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CPoint<float>",
            @"std::vector<std::string>",
            @"CalteVik::CPoint<float>",
            @"unsigned int",
            @"unsigned int",
            @"std::vector<char,std::allocator<char> >"
        };
        return returnList;
    }

    private List<string> dragStarted1_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CPoint<float>"
        };
        return returnList;
    }

    private List<string> dragEnter2_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CPoint<float>",
            @"std::vector<std::string>",
            @"CalteVik::IInputDeviceEventHandling::ModifierKey",
            @"bool"
        };
        return returnList;
    }

    private List<string> dragMove3_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CPoint<float>",
            @"CalteVik::IInputDeviceEventHandling::ModifierKey",
            @"bool"
        };
        return returnList;
    }

    /// <summary>
    /// Empty because dragLeave passes no arguments; the count must match the empty __Args array.
    /// </summary>
    private List<string> dragLeave4_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    private List<string> dragFinished5_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    private List<string> dragCancelled6_Signature()
    {
        var returnList = new List<string>
        {
        };
        return returnList;
    }

    /// <summary>
    /// Two point entries come first because dropEvent places fPosition and fMousePos before
    /// DragData and the modifier key.
    /// </summary>
    private List<string> dropEvent7_Signature()
    {
        var returnList = new List<string>
        {
            @"CalteVik::CPoint<float>",
            @"CalteVik::CPoint<float>",
            @"std::vector<std::string>",
            @"CalteVik::IInputDeviceEventHandling::ModifierKey"
        };
        return returnList;
    }

    public virtual unsafe bool aboutToBeDragged(ref CPoint_float fPosition, ref List<String> DragData, ref CPoint_float fHotSpotPosition, ref uint uImageWidth, ref uint uImageHeight, ref List<sbyte> DragImage)
    {
        object[] __Args = new object[] { fPosition, DragData, fHotSpotPosition, uImageWidth, uImageHeight, DragImage };
        // The boxed result comes back as object and is unboxed to bool on return; GetCurrentMethod
        // supplies this method's own MethodInfo.
        object __RetVal = CallNative(Reference, "aboutToBeDragged", aboutToBeDragged0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        // Copy-back step, so changes made to the boxed copies reach the caller. Each cast throws
        // InvalidCastException if CallNative left an element of another type in that slot.
        fPosition = (CPoint_float)__Args[0]; DragData = (List<String>)__Args[1]; fHotSpotPosition = (CPoint_float)__Args[2]; uImageWidth = (uint)__Args[3]; uImageHeight = (uint)__Args[4]; DragImage = (List<sbyte>)__Args[5];
        return (bool)__RetVal;
    }

    public virtual unsafe void dragStarted(ref CPoint_float fPosition)
    {
        object[] __Args = new object[] { fPosition };
        // The void return value is discarded; only the argument array carries data back.
        CallNative(Reference, "dragStarted", dragStarted1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
        fPosition = (CPoint_float)__Args[0];
    }

    public virtual unsafe bool dragEnter(ref CPoint_float fPosition, ref List<String> DragData, ref ModifierKey eModifierKey, ref bool bSuppressPixmap)
    {
        object[] __Args = new object[] { fPosition, DragData, eModifierKey, bSuppressPixmap };
        object __RetVal = CallNative(Reference, "dragEnter", dragEnter2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        // Indices follow the argument order: 0 position, 1 drag data, 2 modifier key, 3 pixmap
        // flag.
        fPosition = (CPoint_float)__Args[0]; DragData = (List<String>)__Args[1]; eModifierKey = (ModifierKey)__Args[2]; bSuppressPixmap = (bool)__Args[3];
        return (bool)__RetVal;
    }

    public virtual unsafe bool dragMove(ref CPoint_float fPosition, ref ModifierKey eModifierKey, ref bool bSuppressPixmap)
    {
        object[] __Args = new object[] { fPosition, eModifierKey, bSuppressPixmap };
        // Same pattern as dragEnter without the drag data, so the modifier key sits at index 1
        // instead of 2.
        object __RetVal = CallNative(Reference, "dragMove", dragMove3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        fPosition = (CPoint_float)__Args[0]; eModifierKey = (ModifierKey)__Args[1]; bSuppressPixmap = (bool)__Args[2];
        return (bool)__RetVal;
    }

    public virtual unsafe void dragLeave()
    {
        // Empty argument array, so nothing is copied back after the call.
        object[] __Args = new object[] { };
        CallNative(Reference, "dragLeave", dragLeave4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void dragFinished()
    {
        // Same no-argument pattern as dragLeave; only the method name and empty signature differ.
        object[] __Args = new object[] { };
        CallNative(Reference, "dragFinished", dragFinished5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe void dragCancelled()
    {
        object[] __Args = new object[] { };
        CallNative(Reference, "dragCancelled", dragCancelled6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
    }

    public virtual unsafe bool dropEvent(ref CPoint_float fPosition, ref CPoint_float fMousePos, ref List<String> DragData, ref ModifierKey eModifierKey)
    {
        object[] __Args = new object[] { fPosition, fMousePos, DragData, eModifierKey };
        // The four arguments line up with the dropEvent7 signature: two points, the string vector,
        // then ModifierKey.
        object __RetVal = CallNative(Reference, "dropEvent", dropEvent7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
        fPosition = (CPoint_float)__Args[0]; fMousePos = (CPoint_float)__Args[1]; DragData = (List<String>)__Args[2]; eModifierKey = (ModifierKey)__Args[3];
        return (bool)__RetVal;
    }
} // class CIDragDropHandling
} // namespace DordeNia
