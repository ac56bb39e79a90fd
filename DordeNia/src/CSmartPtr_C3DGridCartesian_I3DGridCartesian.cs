using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for cartesian 3D grids. Overload 0 takes a name and the chart display, and
/// overload 1 adds one more char* before them.
/// </summary>
public class CSmartPtr_C3DGridCartesian_I3DGridCartesian: CI3DGridCartesian{
   		public unsafe ds * Reference;
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DGridCartesian_I3DGridCartesian4_Signature(){
            return new List<string>{
            }
;

         }
         
 		 /// <summary>
 		 /// Repeats overload 1's parameters, while Find6 repeats overload 0's.
 		 /// </summary>
 		 private List<string>  Create5_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  Find6_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  operator__ref7_Signature(){
            return new List<string>{
            }
;

         }

 		 /// <summary>
 		 /// An empty smart pointer: no object until one is attached.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian()
 		 {
 		 	Reference = null;
 		 }

 		 /// <summary>
 		 /// Arg is the address of a native smart pointer (object pointer first), as the native side
 		 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian(System.IntPtr Arg)
 		 {
 		 	AttachSmartPtr(Arg);
 		 }

 		 public unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian(CSmartPtr_C3DGridCartesian_I3DGridCartesian Arg)
 		 {
 		 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
 		 }

 		 /// <summary>
 		 /// Finds the object with the id pId in the chart display; empty when there is none.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DGridCartesian_I3DGridCartesian)CallNative(null, "Find", CSmartPtr_C3DGridCartesian_I3DGridCartesian0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DGridCartesian_I3DGridCartesian), "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>", __Args));
 		 }

 		 /// <summary>
 		 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
 		 /// the one that already has that id.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DGridCartesian_I3DGridCartesian(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DGridCartesian_I3DGridCartesian)CallNative(null, "Create", CSmartPtr_C3DGridCartesian_I3DGridCartesian1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DGridCartesian_I3DGridCartesian), "CalteVik::CSmartPtr<CalteVik::C3DGridCartesian,CalteVik::I3DGridCartesian>", __Args));
 		 }

 		 public static CSmartPtr_C3DGridCartesian_I3DGridCartesian Create(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DGridCartesian_I3DGridCartesian(pClassName, pId, pChartDisplay);
 		 }

 		 public static CSmartPtr_C3DGridCartesian_I3DGridCartesian Find(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DGridCartesian_I3DGridCartesian(pId, pChartDisplay);
 		 }

 		 /// <summary>
 		 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
 		 /// object pointer is the one the smart pointer held when it was attached.
 		 /// </summary>
 		 [global::System.Runtime.CompilerServices.SpecialName]
 		 public virtual unsafe I3DGridCartesian op_MemberSelection()
 		 {
 		 	return (CI3DGridCartesian)ConvertReturn(typeof(CI3DGridCartesian), "CalteVik::I3DGridCartesian*", new System.IntPtr(base.Reference));
 		 }

 		 /// <summary>
 		 /// Copies the native smart pointer at Arg into a block owned by this wrapper, points the
 		 /// interface wrapper at the object it holds and hands the copy to IsValid, ClassName and IsA.
 		 /// </summary>
 		 private unsafe void AttachSmartPtr(System.IntPtr Arg)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Arg == System.IntPtr.Zero)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	int Size = sizeof(global::CalteVik.CSmartPtrBase);
 		 	System.IntPtr Copy = System.Runtime.InteropServices.Marshal.AllocHGlobal(Size);
 		 	System.Buffer.MemoryCopy(Arg.ToPointer(), Copy.ToPointer(), Size, Size);
 		 	Reference = (ds *)Copy.ToPointer();
 		 	base.Reference = (global::CalteVik.I3DGridCartesian*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
 		 	SetSPBase(Reference);
 		 }

 		 /// <summary>
 		 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
 		 /// </summary>
 		 private unsafe void TakeSmartPtr(CSmartPtr_C3DGridCartesian_I3DGridCartesian Other)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Other == null)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	Reference = Other.Reference;
 		 	base.Reference = ((CI3DGridCartesian)Other).Reference;
 		 	Other.Reference = null;
 		 	Other.SetSPBase(null);
 		 	SetSPBase(Reference);
 		 }

 		 private unsafe void ReleaseSmartPtr()
 		 {
 		 	if (Reference != null)
 		 	{
 		 		SetSPBase(null);
 		 		System.Runtime.InteropServices.Marshal.FreeHGlobal(new System.IntPtr(Reference));
 		 		Reference = null;
 		 	}
 		 }

 		 protected override unsafe void ReleaseUnmanaged()
 		 {
 		 	ReleaseSmartPtr();
 		 	base.ReleaseUnmanaged();
 		 }
}
}
