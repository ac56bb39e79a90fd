/*
 * Wraps a native offset manager that holds delta offsets and box-arrangement settings, forwarding
 * every call through CallNative to the raw pointer in Reference. Quantities travel as CQuantity,
 * arrangement choices as BoxArrangeOrder and BoxArrangeWrapMode enums, and group ids as a
 * List<int> described to native code as a std::vector<int>. Methods with several outputs take ref
 * parameters and copy the matching argument slots back after the call. Single-value getters return
 * an unboxed result instead. GetBoxArrangeProperties reads the settings of one group chosen by an
 * int and reports a bool alongside its outputs.
 */
using System;
using CalteVik;
using System.Collections.Generic;

using System.Windows;
using System.Windows.Documents;



namespace DordeNia
{
/// <summary>
///  C++/CLI Wrapper interface
/// </summary>
public class CIOffsetManager:  CWrapperHelper, IOffsetManager
{

/// <summary>
/// Raw native pointer to the offset manager. Zero means unbound. The wrapper does not free it.
/// </summary>
public unsafe global::CalteVik.IOffsetManager* Reference;

/// <summary>
///  Wrapper Implementation
/// </summary>
public unsafe CIOffsetManager()
{
bool dispose = false;
// Dispose(true) is reached only if the try block throws before the flag is set.
try
{
Reference = (global::CalteVik.IOffsetManager*) 0;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Reinterprets the IntPtr with ToPointer and checks nothing. IntPtr.Zero gives the same zero state
/// as the parameterless constructor.
/// </summary>
public unsafe CIOffsetManager(IntPtr Arg)
{
bool dispose = false;
try
{
Reference = (global::CalteVik.IOffsetManager*) Arg.ToPointer();
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Binds straight to a typed native pointer, with the same flag-guarded finally as the other
/// constructors.
/// </summary>
public unsafe CIOffsetManager(global::CalteVik.IOffsetManager* Arg)
{
bool dispose = false;
try
{
Reference = Arg;
dispose = true;
}
finally
 { 
	if(!dispose)
		Dispose(true);
 }
}

/// <summary>
/// Overwrites the bound pointer. The previous native object is not released.
/// </summary>
public unsafe void SetIFReference(global::CalteVik.IOffsetManager* Arg)
{
Reference = Arg;
}

/// <summary>
/// IOffsetManager parent for _CalteVik__IOffsetManager
/// </summary>

 private List<String> BaseObject0_Signature()
{
	// Empty list: BaseObject takes no arguments.
	List<String> ____sig_0 = new List<String>();
	return ____sig_0;
}

/// <summary>
///  SetDeltaOffsets
/// </summary>

 private List<String> SetDeltaOffsets1_Signature()
{
	// Two CQuantity parameters. Getter and setter list the same types, which points to output
	// parameters on the get side.
	List<String> ____sig_1 = new List<String>(); 
		____sig_1.Add("CalteVik::CQuantity"); 
		____sig_1.Add("CalteVik::CQuantity"); 

	return ____sig_1;
}

/// <summary>
///  GetDeltaOffsets
/// </summary>

 private List<String> GetDeltaOffsets2_Signature()
{
	List<String> ____sig_2 = new List<String>(); 
		____sig_2.Add("CalteVik::CQuantity"); 
		____sig_2.Add("CalteVik::CQuantity"); 

	return ____sig_2;
}

/// <summary>
///  SetBoxArrangeOrder
/// </summary>

 private List<String> SetBoxArrangeOrder3_Signature()
{
	// One scoped native enum that selects the box arrangement order.
	List<String> ____sig_3 = new List<String>(); 
		____sig_3.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 

	return ____sig_3;
}

/// <summary>
///  GetBoxArrangeOrder
/// </summary>

 private List<String> GetBoxArrangeOrder4_Signature()
{
	List<String> ____sig_4 = new List<String>();
	return ____sig_4;
}

/// <summary>
///  SetBoxArrangeAddOffset
/// </summary>

 private List<String> SetBoxArrangeAddOffset5_Signature()
{
	// A single CQuantity. On the managed side, SetBoxArrangeAddOffset passes it by ref.
	List<String> ____sig_5 = new List<String>(); 
		____sig_5.Add("CalteVik::CQuantity"); 

	return ____sig_5;
}

/// <summary>
///  GetBoxArrangeAddOffset
/// </summary>

 private List<String> GetBoxArrangeAddOffset6_Signature()
{
	List<String> ____sig_6 = new List<String>();
	return ____sig_6;
}

/// <summary>
///  SetBoxArrangeWrapMode
/// </summary>

 private List<String> SetBoxArrangeWrapMode7_Signature()
{
	// The wrap mode is a scoped native enum, read back by GetBoxArrangeWrapMode with an empty
	// list.
	List<String> ____sig_7 = new List<String>(); 
		____sig_7.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_7;
}

/// <summary>
///  GetBoxArrangeWrapMode
/// </summary>

 private List<String> GetBoxArrangeWrapMode8_Signature()
{
	List<String> ____sig_8 = new List<String>();
	return ____sig_8;
}

/// <summary>
///  SetBoxArrangeProperties
/// </summary>

 private List<String> SetBoxArrangeProperties9_Signature()
{
	// Combined setter with the parameter order int, order enum, CQuantity, wrap mode. The getter
	// below keeps the same order.
	List<String> ____sig_9 = new List<String>(); 
		____sig_9.Add("int"); 
		____sig_9.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 
		____sig_9.Add("CalteVik::CQuantity"); 
		____sig_9.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_9;
}

/// <summary>
///  GetBoxArrangeProperties
/// </summary>

 private List<String> GetBoxArrangeProperties10_Signature()
{
	List<String> ____sig_10 = new List<String>(); 
		____sig_10.Add("int"); 
		____sig_10.Add("CalteVik::IOffsetManager::BoxArrangeOrder"); 
		____sig_10.Add("CalteVik::CQuantity"); 
		____sig_10.Add("CalteVik::IOffsetManager::BoxArrangeWrapMode"); 

	return ____sig_10;
}

/// <summary>
///  GetBoxArrangeSpecialGroupIds
/// </summary>

 private List<String> GetBoxArrangeSpecialGroupIds11_Signature()
{
	// Group ids travel as a std::vector of int, both when reading and when removing them.
	List<String> ____sig_11 = new List<String>(); 
		____sig_11.Add("std::vector<int,std::allocator<int> >"); 

	return ____sig_11;
}

/// <summary>
///  RemoveBoxArrangeSpecialGroupIds
/// </summary>

 private List<String> RemoveBoxArrangeSpecialGroupIds12_Signature()
{
	// Removal uses the same std::vector<int> description as the read, so one List<int> shape
	// serves both calls.
	List<String> ____sig_12 = new List<String>(); 
		____sig_12.Add("std::vector<int,std::allocator<int> >"); 

	return ____sig_12;
}

 /// <summary>
 /// Returns the base-object view as a CSmartPtr wrapper, just as the label formatter wrapper does.
 /// </summary>
 public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
  return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
 }

 /// <summary>
 /// Both quantities go in by ref. After the call, slot 0 is copied back to the horizontal offset
 /// and slot 1 to the vertical one.
 /// </summary>
 public virtual unsafe void SetDeltaOffsets(ref CQuantity qDeltaOffsetHorizontal, ref CQuantity qDeltaOffsetVertical)
 {
  object[] __Args = new object[] { qDeltaOffsetHorizontal, qDeltaOffsetVertical };
  CallNative(Reference, "SetDeltaOffsets", SetDeltaOffsets1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  qDeltaOffsetHorizontal = (CQuantity)__Args[0]; qDeltaOffsetVertical = (CQuantity)__Args[1];
 }

 /// <summary>
 /// The caller's current values are boxed in as slots 0 and 1, and the results are copied back to
 /// the same variables in the same order. The method itself returns nothing.
 /// </summary>
 public virtual unsafe void GetDeltaOffsets(ref CQuantity qDeltaOffsetHorizontal, ref CQuantity qDeltaOffsetVertical)
 {
  object[] __Args = new object[] { qDeltaOffsetHorizontal, qDeltaOffsetVertical };
  CallNative(Reference, "GetDeltaOffsets", GetDeltaOffsets2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  qDeltaOffsetHorizontal = (CQuantity)__Args[0]; qDeltaOffsetVertical = (CQuantity)__Args[1];
 }

 public virtual unsafe void SetBoxArrangeOrder(BoxArrangeOrder eBoxArrangeOrder)
 {
  object[] __Args = new object[] { eBoxArrangeOrder };
  CallNative(Reference, "SetBoxArrangeOrder", SetBoxArrangeOrder3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe BoxArrangeOrder GetBoxArrangeOrder()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetBoxArrangeOrder", GetBoxArrangeOrder4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(BoxArrangeOrder), "CalteVik::IOffsetManager::BoxArrangeOrder", __Args);
  return (BoxArrangeOrder)__RetVal;
 }

 /// <summary>
 /// Offset is boxed into slot 0 and copied back from it after the call.
 /// </summary>
 public virtual unsafe void SetBoxArrangeAddOffset(ref CQuantity Offset)
 {
  object[] __Args = new object[] { Offset };
  CallNative(Reference, "SetBoxArrangeAddOffset", SetBoxArrangeAddOffset5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Offset = (CQuantity)__Args[0];
 }

 public virtual unsafe CQuantity GetBoxArrangeAddOffset()
 {
  object[] __Args = new object[] { };
  // The offset comes back as a boxed CQuantity, and the cast unboxes or casts it to CQuantity.
  object __RetVal = CallNative(Reference, "GetBoxArrangeAddOffset", GetBoxArrangeAddOffset6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
  return (CQuantity)__RetVal;
 }

 public virtual unsafe void SetBoxArrangeWrapMode(BoxArrangeWrapMode eBoxArrangeWrapMode)
 {
  object[] __Args = new object[] { eBoxArrangeWrapMode };
  CallNative(Reference, "SetBoxArrangeWrapMode", SetBoxArrangeWrapMode7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
 }

 public virtual unsafe BoxArrangeWrapMode GetBoxArrangeWrapMode()
 {
  object[] __Args = new object[] { };
  object __RetVal = CallNative(Reference, "GetBoxArrangeWrapMode", GetBoxArrangeWrapMode8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(BoxArrangeWrapMode), "CalteVik::IOffsetManager::BoxArrangeWrapMode", __Args);
  return (BoxArrangeWrapMode)__RetVal;
 }

 /// <summary>
 /// The group id, order and wrap mode go in by value. Only Offset, in slot 2, is copied back. Slot
 /// order follows the signature: int, order, quantity, wrap mode.
 /// </summary>
 public virtual unsafe void SetBoxArrangeProperties(int iBoxArrangeGroup, BoxArrangeOrder eBoxArrangeOrder, ref CQuantity Offset, BoxArrangeWrapMode eBoxArrangeWrapMode)
 {
  object[] __Args = new object[] { iBoxArrangeGroup, eBoxArrangeOrder, Offset, eBoxArrangeWrapMode };
  CallNative(Reference, "SetBoxArrangeProperties", SetBoxArrangeProperties9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  Offset = (CQuantity)__Args[2];
 }

 /// <summary>
 /// The group id in slot 0 is input only. Slots 1, 2 and 3 are copied back to the order, offset and
 /// wrap mode, and the native bool is returned. The caller's starting values in those ref variables
 /// are boxed in too.
 /// </summary>
 public virtual unsafe bool GetBoxArrangeProperties(int iBoxArrangeGroup, ref BoxArrangeOrder eBoxArrangeOrder, ref CQuantity Offset, ref BoxArrangeWrapMode eBoxArrangeWrapMode)
 {
  object[] __Args = new object[] { iBoxArrangeGroup, eBoxArrangeOrder, Offset, eBoxArrangeWrapMode };
  object __RetVal = CallNative(Reference, "GetBoxArrangeProperties", GetBoxArrangeProperties10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
  eBoxArrangeOrder = (BoxArrangeOrder)__Args[1]; Offset = (CQuantity)__Args[2]; eBoxArrangeWrapMode = (BoxArrangeWrapMode)__Args[3];
  return (bool)__RetVal;
 }

 /// <summary>
 /// The caller's list goes in slot 0, and whatever list slot 0 holds after the call is assigned
 /// back to vGroupIds. This is how the ids reach the caller.
 /// </summary>
 public virtual unsafe void GetBoxArrangeSpecialGroupIds(ref List<int> vGroupIds)
 {
  object[] __Args = new object[] { vGroupIds };
  CallNative(Reference, "GetBoxArrangeSpecialGroupIds", GetBoxArrangeSpecialGroupIds11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  vGroupIds = (List<int>)__Args[0];
 }

 /// <summary>
 /// Same marshalling as the read: the list in slot 0 carries the ids to remove, and slot 0 is
 /// copied back afterwards.
 /// </summary>
 public virtual unsafe void RemoveBoxArrangeSpecialGroupIds(ref List<int> vGroupIds)
 {
  object[] __Args = new object[] { vGroupIds };
  CallNative(Reference, "RemoveBoxArrangeSpecialGroupIds", RemoveBoxArrangeSpecialGroupIds12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
  vGroupIds = (List<int>)__Args[0];
 }
};

}//namespace
