/*
 * Exposes a native scale interface to managed code by forwarding each call through CallNative on
 * the raw pointer in Reference. Each public method boxes its arguments into an object array in
 * parameter order and pairs them with a fresh list of native parameter type spellings from the
 * matching *_Signature method. It adds the native method name, the current method's reflection
 * data and the managed and native return types, then casts the result. Methods taking a ref
 * List<double> copy array slot 0 back into the caller's variable after the call. Reference is the
 * only state, so a pointer constructor or SetIFReference has to supply it before the calls have a
 * native object to act on.
 */
using System;
using System.Collections.Generic;
                                        
namespace DordeNia
{
	public unsafe partial class CIScaleExt : CWrapperHelper, IScaleExt
	{
		#region Members
		/// <summary>
		/// Null after the parameterless constructor. Only a constructor argument or SetIFReference
		/// sets it.
		/// </summary>
		public CalteVik.IScaleExt* Reference;
		#endregion
		
		#region Construcion/Destruction

		public CIScaleExt() : base()
		{
		}
		public CIScaleExt(System.IntPtr Arg) : base()
		{
			// The pointer is taken without a check, so IntPtr.Zero gives a null Reference.
			Reference = (CalteVik.IScaleExt*)Arg.ToPointer();
		}
		public CIScaleExt(CalteVik.IScaleExt* Arg) : base()
		{
			// Only the pointer is stored and no native object is created or copied here, so the
			// wrapper can act only while the native object at Arg stays alive.
			Reference = (CalteVik.IScaleExt*)Arg;
		}
		#endregion
		
		#region Methods
		public void 
		SetIFReference( CalteVik.IScaleExt* Arg)
		{ 
			// Overwrites the pointer and leaves the object it held before untouched.
			Reference = Arg;
		}
		#endregion
		
		#region Members Function calls
		/// <summary>
		/// A new empty list is built on every call, meaning the native BaseObject takes no
		/// parameters; BaseObject below passes it to CallNative together with the name
		/// "BaseObject".
		/// </summary>
		List< String > BaseObject0_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > Scale1_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		/// <summary>
		/// Both bounds and the scale type go in one call. The two doubles share a type, so their
		/// order alone distinguishes them.
		/// </summary>
		List< String > SetScale2_Signature()
		{
			// These entries line up one to one with the __Args array that SetScale builds
			// (dScaleMin, dScaleMax, eScaleType), so reordering only one side pairs each value
			// with the wrong native type.
			List< String > Signature = new List< String >();
			Signature.Add("double");
			Signature.Add("double");
			Signature.Add("CalteVik::ICoreTypes::ScaleType");
			return Signature;
		}
		List< String > GetScaleType3_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > GetScaleMin4_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > GetScaleMax5_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > IsDescending6_Signature()
		{
			List< String > Signature = new List< String >();
			return Signature;
		}
		List< String > SetScaleGaps7_Signature()
		{
			List< String > Signature = new List< String >();
			// Spelled exactly like the other vector entries, including the space before the final
			// '>'; SetScaleGaps pairs this single entry with the List<double> it places in slot 0.
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		/// <summary>
		/// Unlike the plain getters above, the gap and segment getters list a parameter: the same
		/// vector type their setters take.
		/// </summary>
		List< String > GetScaleGaps8_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		/// <summary>
		/// Adds a single gap from two doubles, which again are told apart only by position.
		/// </summary>
		List< String > AddScaleGap9_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("double");
			Signature.Add("double");
			return Signature;
		}
		List< String > SetScaleSegments10_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > GetScaleSegments11_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > SetScaleSegmentsWithSlopes12_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		List< String > GetScaleSegmentsWithSlopes13_Signature()
		{
			List< String > Signature = new List< String >();
			Signature.Add("std::vector<double,std::allocator<double> >");
			return Signature;
		}
		#endregion

		/// <summary>
		/// The native return type is named as a CSmartPtr template and the managed type as
		/// CSmartPtr_CBaseObject_IBaseObject; the cast below throws InvalidCastException if
		/// CallNative hands back an object of another type.
		/// </summary>
		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CScale_IScale Scale()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "Scale", Scale1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
			return (CSmartPtr_CScale_IScale)__RetVal;
		}

		/// <summary>
		/// The three values are boxed in declaration order; unboxing the result to bool throws
		/// NullReferenceException if CallNative returns null.
		/// </summary>
		public virtual unsafe bool SetScale(double dScaleMin, double dScaleMax, ScaleType eScaleType)
		{
			object[] __Args = new object[] { dScaleMin, dScaleMax, eScaleType };
			object __RetVal = CallNative(Reference, "SetScale", SetScale2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe ScaleType GetScaleType()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleType", GetScaleType3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ScaleType), "CalteVik::ICoreTypes::ScaleType", __Args);
			return (ScaleType)__RetVal;
		}

		public virtual unsafe double GetScaleMin()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleMin", GetScaleMin4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe double GetScaleMax()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetScaleMax", GetScaleMax5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
			return (double)__RetVal;
		}

		public virtual unsafe bool IsDescending()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "IsDescending", IsDescending6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The caller's list goes into slot 0 and slot 0 is written back afterwards, so vScaleGaps
		/// ends up as whatever object CallNative leaves there, the same list or another one; a null
		/// list goes in as null.
		/// </summary>
		public virtual unsafe bool SetScaleGaps(ref List<double> vScaleGaps)
		{
			object[] __Args = new object[] { vScaleGaps };
			object __RetVal = CallNative(Reference, "SetScaleGaps", SetScaleGaps7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleGaps = (List<double>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// The gaps reach the caller only through vScaleGaps, by the same slot-0 write-back as
		/// SetScaleGaps; the bool return carries the native result, not the data.
		/// </summary>
		public virtual unsafe bool GetScaleGaps(ref List<double> vScaleGaps)
		{
			object[] __Args = new object[] { vScaleGaps };
			object __RetVal = CallNative(Reference, "GetScaleGaps", GetScaleGaps8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleGaps = (List<double>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Both doubles are passed by value, so unlike the vector methods nothing is read back from
		/// __Args after the call.
		/// </summary>
		public virtual unsafe bool AddScaleGap(double dGapMin, double dGapMax)
		{
			object[] __Args = new object[] { dGapMin, dGapMax };
			object __RetVal = CallNative(Reference, "AddScaleGap", AddScaleGap9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetScaleSegments(ref List<double> vScaleSegments)
		{
			object[] __Args = new object[] { vScaleSegments };
			object __RetVal = CallNative(Reference, "SetScaleSegments", SetScaleSegments10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleSegments = (List<double>)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetScaleSegments(ref List<double> vScaleSegments)
		{
			object[] __Args = new object[] { vScaleSegments };
			object __RetVal = CallNative(Reference, "GetScaleSegments", GetScaleSegments11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleSegments = (List<double>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Same pattern as SetScaleSegments: one flat List&lt;double&gt; goes in through slot 0 and
		/// is reassigned from slot 0 after the call.
		/// </summary>
		public virtual unsafe bool SetScaleSegmentsWithSlopes(ref List<double> vScaleSegmentsWithSlopes)
		{
			object[] __Args = new object[] { vScaleSegmentsWithSlopes };
			object __RetVal = CallNative(Reference, "SetScaleSegmentsWithSlopes", SetScaleSegmentsWithSlopes12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleSegmentsWithSlopes = (List<double>)__Args[0];
			return (bool)__RetVal;
		}

		/// <summary>
		/// Like the other vector getters, the data returns through the ref list and success through
		/// the bool.
		/// </summary>
		public virtual unsafe bool GetScaleSegmentsWithSlopes(ref List<double> vScaleSegmentsWithSlopes)
		{
			object[] __Args = new object[] { vScaleSegmentsWithSlopes };
			object __RetVal = CallNative(Reference, "GetScaleSegmentsWithSlopes", GetScaleSegmentsWithSlopes13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleSegmentsWithSlopes = (List<double>)__Args[0];
			return (bool)__RetVal;
		}
	}
}
