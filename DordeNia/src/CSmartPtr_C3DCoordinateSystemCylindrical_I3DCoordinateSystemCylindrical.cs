using System.Collections.Generic;
using CalteVik;

namespace DordeNia {
/// <summary>
/// Smart-pointer wrapper for cylindrical 3D coordinate systems. Its eight signature lists match the
/// other smart-pointer wrappers entry for entry, and only the template types differ.
/// </summary>
public class CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical: CI3DCoordinateSystemCylindrical{
   		public unsafe dr * Reference;
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical0_Signature(){
            return new List<string>{
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical1_Signature(){
            return new List<string>{
            "char*",
            "char*",
            "CalteVik::CChartDisplay*"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical2_Signature(){
            return new List<string>{
            "CalteVik::CPtr*"
            }
;

         }
         
 		 /// <summary>
 		 /// Spelled as the full native template type, with both type arguments qualified by
 		 /// CalteVik::.
 		 /// </summary>
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical3_Signature(){
            return new List<string>{
            "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemCylindrical,CalteVik::I3DCoordinateSystemCylindrical>"
            }
;

         }
         
 		 private List<string>  CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical4_Signature(){
            return new List<string>{
            }
;

         }
         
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
 		 public unsafe CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical()
 		 {
 		 	Reference = null;
 		 }

 		 /// <summary>
 		 /// Arg is the address of a native smart pointer (object pointer first), as the native side
 		 /// returns it; this wrapper keeps its own copy. IntPtr.Zero gives an empty smart pointer.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(System.IntPtr Arg)
 		 {
 		 	AttachSmartPtr(Arg);
 		 }

 		 public unsafe CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical Arg)
 		 {
 		 	AttachSmartPtr(Arg == null ? System.IntPtr.Zero : new System.IntPtr(Arg.Reference));
 		 }

 		 /// <summary>
 		 /// Finds the object with the id pId in the chart display; empty when there is none.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical)CallNative(null, "Find", CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemCylindrical,CalteVik::I3DCoordinateSystemCylindrical>", __Args));
 		 }

 		 /// <summary>
 		 /// Creates an object of the class pClassName with the id pId in the chart display, or takes
 		 /// the one that already has that id.
 		 /// </summary>
 		 public unsafe CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	object[] __Args = new object[] { pClassName, pId, pChartDisplay };
 		 	TakeSmartPtr((CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical)CallNative(null, "Create", CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical), "CalteVik::CSmartPtr<CalteVik::C3DCoordinateSystemCylindrical,CalteVik::I3DCoordinateSystemCylindrical>", __Args));
 		 }

 		 public static CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical Create(string pClassName, string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(pClassName, pId, pChartDisplay);
 		 }

 		 public static CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical Find(string pId, CChartDisplay pChartDisplay)
 		 {
 		 	return new CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical(pId, pChartDisplay);
 		 }

 		 /// <summary>
 		 /// The operator-> of the native smart pointer: the wrapped object, as its interface. The
 		 /// object pointer is the one the smart pointer held when it was attached.
 		 /// </summary>
 		 [global::System.Runtime.CompilerServices.SpecialName]
 		 public virtual unsafe I3DCoordinateSystemCylindrical op_MemberSelection()
 		 {
 		 	return (CI3DCoordinateSystemCylindrical)ConvertReturn(typeof(CI3DCoordinateSystemCylindrical), "CalteVik::I3DCoordinateSystemCylindrical*", new System.IntPtr(base.Reference));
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
 		 	Reference = (dr *)Copy.ToPointer();
 		 	base.Reference = (global::CalteVik.I3DCoordinateSystemCylindrical*)((global::CalteVik.CSmartPtrBase*)Copy.ToPointer())->m_pObject.ToPointer();
 		 	SetSPBase(Reference);
 		 }

 		 /// <summary>
 		 /// Moves the smart pointer block of a wrapper built by ConvertReturn into this one.
 		 /// </summary>
 		 private unsafe void TakeSmartPtr(CSmartPtr_C3DCoordinateSystemCylindrical_I3DCoordinateSystemCylindrical Other)
 		 {
 		 	ReleaseSmartPtr();
 		 	if (Other == null)
 		 	{
 		 		base.Reference = null;
 		 		return;
 		 	}
 		 	Reference = Other.Reference;
 		 	base.Reference = ((CI3DCoordinateSystemCylindrical)Other).Reference;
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
