/*
 * Exposes a native image object to managed code through the pointer held in Reference. Each method
 * from BaseObject on forwards one native member call. It boxes its arguments into an object array
 * and hands them to the inherited CallNative, together with the native method name, a list of
 * native parameter type names, the current MethodBase, and the managed and native return types.
 * The private *_Signature helpers build those type-name lists, one per forwarding method, in
 * parameter order. Methods with ref parameters copy the array entries back after the call, so
 * results come back through the same array that carried the inputs.
 */
using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a raw native image pointer; the wrapper never allocates or frees it, so the pointee's
	/// lifetime is the caller's to manage.
	/// </summary>
	public class CIImage : CWrapperHelper, IImage
	{
		/// <summary>
		/// Passed unchanged as the first argument of every CallNative below; nothing in this class
		/// checks it for null or dereferences it directly.
		/// </summary>
		public unsafe CalteVik.IImage* Reference;

		/// <summary>
		/// Leaves Reference null; set it through SetIFReference before any native call is made
		/// through it.
		/// </summary>
		public unsafe CIImage() : base()
		{
			Reference = null;
		}

		/// <summary>
		/// Arg.ToPointer gives the raw address unchecked; IntPtr.Zero yields a null Reference.
		/// </summary>
		public unsafe CIImage(IntPtr Arg)
		{
			Reference = (CalteVik.IImage*)Arg.ToPointer();
		}
		public unsafe CIImage(CalteVik.IImage* Arg)
		{
			// Stores the pointer as given, with no null check, like the IntPtr overload but
			// without the conversion.
			Reference = Arg;
		}


		/// <summary>
		/// Replaces the pointer without releasing the previous one, so the old native object stays
		/// owned elsewhere.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IImage* Arg) {
			this.Reference = Arg;
		}




		// Funktion Signature
		private List<string> BaseObject0_Signature() {
			// Empty list means the operation takes no parameters, same as the other getters and
			// base-type entries.
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> ContextGroup1_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> DisplayObject2_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> LayoutableObject3_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSizeMode4_Signature () {
			var Parameterlist = new  List<string>();
			 // The one entry matches the single eMode argument that SetDestinationSizeMode boxes
			 // into __Args.
			 Parameterlist.Add ("CalteVik::ICoreTypes::DestinationSizeMode");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSizeMode5_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSize6_Signature () {
			var Parameterlist = new  List<string>();
			 // First entry is for iWidth, second for iHeight, the order in which
			 // SetDestinationSize fills __Args.
			 Parameterlist.Add ("int");
			 Parameterlist.Add ("int");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSize7_Signature () {
			// Lists two ints although the getter has no value to set, so these entries describe
			// the outputs in setter order.
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("int");
			 Parameterlist.Add ("int");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetPhysicalDestinationRect8_Signature () {
			var Parameterlist = new  List<string>();
			 // leftTop comes first and rightBottom second, the same order in which both rect
			 // methods place them in __Args.
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetPhysicalDestinationRect9_Signature () {
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			 Parameterlist.Add ("CalteVik::CPoint<double>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> EnableSourceRect10_Signature () {
			var Parameterlist = new  List<string>();
			 // Single entry for the sourceRect that EnableSourceRect passes by value.
			 Parameterlist.Add ("CalteVik::CRect<int>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> DisableSourceRect11_Signature() {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetSourceRect12_Signature () {
			var Parameterlist = new  List<string>();
			 // GetSourceRect passes its ref sourceRect through this slot and reads it back
			 // afterwards.
			 Parameterlist.Add ("CalteVik::CRect<int>");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetData13_Signature () {
			var Parameterlist = new  List<string>();
			 // Pixel data is passed as a raw char pointer with no length entry, so buffer size
			 // must be agreed outside this list.
			 Parameterlist.Add ("char*");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetData14_Signature () {
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> SetDestinationSettings15_Signature () {
			// Each entry is the native C++ type name as text, one per parameter, in call order.
			var Parameterlist = new  List<string>();
			 Parameterlist.Add ("CalteVik::CImageSettings");
			return Parameterlist;
		}


		// Funktion Signature
		private List<string> GetDestinationSettings16_Signature() {
			// Empty because the settings come back as the return value, typed
			// CalteVik::CImageSettings, rather than through __Args.
			var Parameterlist = new  List<string>();
			return Parameterlist;
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			// An empty array still goes to CallNative, so the argument count matches the empty
			// signature list.
			object[] __Args = new object[] { };
			// The managed type argument tells CallNative what to return and the string names the
			// native smart-pointer type; the cast below throws InvalidCastException if an object
			// of another type comes back.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
		{
			object[] __Args = new object[] { };
			// Same pattern as BaseObject, differing only in the native name, signature helper and
			// smart-pointer types.
			object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
			return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
			return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
		}

		public virtual unsafe void SetDestinationSizeMode(DestinationSizeMode eMode)
		{
			// Boxing copies the enum value, so CallNative receives eMode by value.
			object[] __Args = new object[] { eMode };
			// typeof(void) and "void" mark that no result is expected; any value CallNative
			// returns is discarded.
			CallNative(Reference, "SetDestinationSizeMode", SetDestinationSizeMode4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe DestinationSizeMode GetDestinationSizeMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDestinationSizeMode", GetDestinationSizeMode5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(DestinationSizeMode), "CalteVik::ICoreTypes::DestinationSizeMode", __Args);
			// Unboxing to the enum throws if CallNative returns null.
			return (DestinationSizeMode)__RetVal;
		}

		public virtual unsafe void SetDestinationSize(int iWidth, int iHeight)
		{
			// Width is boxed first and height second, matching the two int entries of
			// SetDestinationSize6_Signature.
			object[] __Args = new object[] { iWidth, iHeight };
			CallNative(Reference, "SetDestinationSize", SetDestinationSize6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetDestinationSize(ref int iWidth, ref int iHeight)
		{
			// The incoming ref values become the initial slot contents, so the caller sees them
			// unchanged if CallNative leaves the slots alone.
			object[] __Args = new object[] { iWidth, iHeight };
			CallNative(Reference, "GetDestinationSize", GetDestinationSize7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The boxed ints are copies, so the ref parameters change only by reading the slots
			// back here; if CallNative stores 640 and 480 in slots 0 and 1, the caller's iWidth
			// becomes 640 and iHeight 480.
			iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
		}

		public virtual unsafe bool SetPhysicalDestinationRect(ref CPoint_double leftTop, ref CPoint_double rightBottom)
		{
			object[] __Args = new object[] { leftTop, rightBottom };
			// The bool result and the two points are separate outputs; the points are copied back
			// on the next line even when the result is false.
			object __RetVal = CallNative(Reference, "SetPhysicalDestinationRect", SetPhysicalDestinationRect8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			leftTop = (CPoint_double)__Args[0]; rightBottom = (CPoint_double)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetPhysicalDestinationRect(ref CPoint_double leftTop, ref CPoint_double rightBottom)
		{
			object[] __Args = new object[] { leftTop, rightBottom };
			object __RetVal = CallNative(Reference, "GetPhysicalDestinationRect", GetPhysicalDestinationRect9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			leftTop = (CPoint_double)__Args[0]; rightBottom = (CPoint_double)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void EnableSourceRect(CRect_int sourceRect)
		{
			object[] __Args = new object[] { sourceRect };
			// Passed by value, so any change CallNative makes to __Args[0] is not seen by the
			// caller, unlike in GetSourceRect.
			CallNative(Reference, "EnableSourceRect", EnableSourceRect10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void DisableSourceRect()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "DisableSourceRect", DisableSourceRect11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetSourceRect(ref CRect_int sourceRect)
		{
			object[] __Args = new object[] { sourceRect };
			object __RetVal = CallNative(Reference, "GetSourceRect", GetSourceRect12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Copies the rect back before the bool is returned, so sourceRect is overwritten
			// whatever the result.
			sourceRect = (CRect_int)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetData(string pMeasDataId)
		{
			// The managed string goes into __Args as is, while SetData13_Signature names the
			// native parameter type char*.
			object[] __Args = new object[] { pMeasDataId };
			object __RetVal = CallNative(Reference, "SetData", SetData13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetData", GetData14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			// A null return yields null here without an exception, since string is a reference
			// type.
			return (string)__RetVal;
		}

		public virtual unsafe void SetDestinationSettings(ref CImageSettings imageSettings)
		{
			object[] __Args = new object[] { imageSettings };
			CallNative(Reference, "SetDestinationSettings", SetDestinationSettings15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Although the native call returns void, imageSettings is read back from __Args, so
			// the caller receives whatever value CallNative leaves in that slot.
			imageSettings = (CImageSettings)__Args[0];
		}

		public virtual unsafe CImageSettings GetDestinationSettings()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetDestinationSettings", GetDestinationSettings16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CImageSettings), "CalteVik::CImageSettings", __Args);
			// The cast throws InvalidCastException if the returned object is not a CImageSettings.
			return (CImageSettings)__RetVal;
		}
	}
}
