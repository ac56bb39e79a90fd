// Stand-in for the native chart engine "ChartDisplayWfc.Net" (namespace CalteVik): the generic member call
// that every CI* wrapper member reaches through CWrapperHelper.CallNative.
using System;
using System.Collections.Generic;

public static unsafe partial class NativeMethods
{
    /// <summary>
    /// Calls the member <paramref name="member"/> of the native object at <paramref name="self"/>.
    /// args are what CWrapperHelper.ConvertArgs produced for the native parameter types in
    /// signature; the result follows CWrapperHelper.ConvertReturn for returnType (a pointer to a
    /// value block for primitives and enums, an ANSI string for char*, the object's address for
    /// interface pointers, a container for translator types, IntPtr.Zero for void). Returned
    /// memory stays valid until the next outermost Invoke on the same thread.
    /// </summary>
    public static unsafe IntPtr Invoke(void* self, string member, List<string> signature, List<object> args, string returnType)
    {
        return global::ChartEngine.Engine.Invoke((IntPtr)self, member, signature, args, returnType);
    }
}
