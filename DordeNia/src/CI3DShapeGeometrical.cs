/*
 * Gives managed code access to a native I3DShapeGeometrical by forwarding each interface call to
 * the inherited CallNative with the stored Reference pointer. Every public method boxes its
 * arguments into an object array, names the native method, and supplies the parameter-type list
 * from its numbered private *_Signature method. It also passes the managed and C++ return types,
 * then casts the result. Methods with ref parameters copy values out of that same array after the
 * call. A ref argument therefore shows whatever CallNative left in its slot, starting from the
 * caller's value. Construction sets the pointer, and SetIFReference can rebind it at any time.
 */
using System;
using System.Collections.Generic;

// CI3DShapeGeometrical 
// CI3DShapeGeometrical implements I3DShapeGeometrical 

namespace DordeNia
{
	/// <summary>
	/// Holds a raw pointer to a native I3DShapeGeometrical. Nothing in this class frees that
	/// object, so its lifetime stays with the native side.
	/// </summary>
	public class CI3DShapeGeometrical : CWrapperHelper, I3DShapeGeometrical
	{
		/// <summary>
		/// Public and possibly null. Nothing here checks it before use.
		/// </summary>
		public unsafe CalteVik.I3DShapeGeometrical* Reference;  // Reference to native object

		/// <summary>
		/// Leaves Reference null until SetIFReference is called.
		/// </summary>
		public unsafe CI3DShapeGeometrical()
		{
			try
			{
				Reference = null;
			}
			catch
			{ 
				// A constructor that throws hands no object back for the caller to dispose, so the
				// cleanup runs here before the rethrow.
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
		
		/// <summary>
		/// The cast is unchecked. IntPtr.Zero gives a null Reference, and any other value is taken
		/// to point at an I3DShapeGeometrical.
		/// </summary>
		public unsafe CI3DShapeGeometrical(System.IntPtr Arg)
		{
			try
			{
				Reference = (CalteVik.I3DShapeGeometrical*)Arg.ToPointer(); //IntPtr cast here	
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}

		}
		
		public unsafe CI3DShapeGeometrical(CalteVik.I3DShapeGeometrical* Arg)
		{ 
			try
			{
				// Stored as given, with no null or type check. A null Arg gives the same state as
				// the parameterless constructor.
				Reference = Arg;
			}
			catch
			{
				this.Dispose(true);
				throw; // Rethrow.
			}
		}
	
		/// <summary>
		/// Replaces the pointer without releasing the old one and without checking whether this
		/// object is disposed.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.I3DShapeGeometrical* Arg)
		{
			Reference = Arg;
		}	

 		/// <summary>
 		/// Each _Signature method lists the native parameter types in parameter order, and an empty
 		/// list means no parameters. The number runs from 0 in declaration order.
 		/// </summary>
 		List<string> BaseObject0_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> ContextGroup1_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// DisplayObject takes no parameters. Its index of 2 moves every setter and getter after it
		/// up to index 3 and beyond.
		/// </summary>
		List<string> DisplayObject2_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// The parameter is the nested GeometricalShape enum of the native interface, spelled with
		/// its full scope. The same spelling is the return type passed in GetGeometricalShape.
		/// </summary>
		List<string> SetGeometricalShape3_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::I3DShapeGeometrical::GeometricalShape"
			};
		}


		List<string> GetGeometricalShape4_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetValuesInWorldCoordinates5_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetValuesInWorldCoordinates6_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetPosition7_Signature()
		{
			return new List<string>
			{ 
				"CalteVik::C3DPoint<float>"
			};
		}


		List<string> GetPosition8_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// Order matters here: the float comes first, then the point type.
		/// </summary>
		List<string> SetRotation9_Signature()
		{
			return new List<string>
			{ 
				"float",
				"CalteVik::C3DPoint<float>"
			};
		}


		/// <summary>
		/// Lists the same types in the same order as SetRotation9, so keep the two lists in step.
		/// </summary>
		List<string> GetRotation10_Signature()
		{
			return new List<string>
			{ 
				"float",
				"CalteVik::C3DPoint<float>"
			};
		}


		/// <summary>
		/// Two floats in the order theta then phi, matching the order in which SetRotationByAngles
		/// puts its arguments into the array.
		/// </summary>
		List<string> SetRotationByAngles11_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float"
			};
		}


		/// <summary>
		/// Lists parameters instead of none because GetRotationByAngles returns both angles through
		/// ref arguments.
		/// </summary>
		List<string> GetRotationByAngles12_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float"
			};
		}


		/// <summary>
		/// Three floats, the same as GetExtents14.
		/// </summary>
		List<string> SetExtents13_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float",
				"float"
			};
		}


		List<string> GetExtents14_Signature()
		{
			return new List<string>
			{ 
				"float",
				"float",
				"float"
			};
		}


		/// <summary>
		/// char* entries are native C strings, as in the other style setters here.
		/// </summary>
		List<string> SetShapeFillStyle15_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetShapeFillStyle16_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetShapeLineStyle17_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetShapeLineStyle18_Signature()
		{
			return new List<string>
			{ 
			};
		}


		/// <summary>
		/// SetTextureData sends its string through this char* entry, in the same way as the style
		/// setters.
		/// </summary>
		List<string> SetTextureData19_Signature()
		{
			return new List<string>
			{ 
				"char*"
			};
		}


		List<string> GetTextureData20_Signature()
		{
			return new List<string>
			{ 
			};
		}


		List<string> SetForceGLLegacyMode21_Signature()
		{
			return new List<string>
			{ 
				"bool"
			};
		}


		List<string> GetForceGLLegacyMode22_Signature()
		{
			return new List<string>
			{ 
			};
		}

		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		public virtual unsafe CSmartPtr_CContextGroup_IContextGroup ContextGroup()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ContextGroup", ContextGroup1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CContextGroup_IContextGroup), "CalteVik::CSmartPtr<CalteVik::CContextGroup,CalteVik::IContextGroup>", __Args);
			return (CSmartPtr_CContextGroup_IContextGroup)__RetVal;
		}

		/// <summary>
		/// Returns the smart-pointer wrapper that CallNative produces. The cast throws if the
		/// object is of another type.
		/// </summary>
		public virtual unsafe CSmartPtr_CDisplayObject_IDisplayObject DisplayObject()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
			return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
		}

		public virtual unsafe void SetGeometricalShape(GeometricalShape eGeometricalShape)
		{
			object[] __Args = new object[] { eGeometricalShape };
			CallNative(Reference, "SetGeometricalShape", SetGeometricalShape3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe GeometricalShape GetGeometricalShape()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetGeometricalShape", GetGeometricalShape4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(GeometricalShape), "CalteVik::I3DShapeGeometrical::GeometricalShape", __Args);
			return (GeometricalShape)__RetVal;
		}

		public virtual unsafe void SetValuesInWorldCoordinates(bool bWorldCoordinates)
		{
			object[] __Args = new object[] { bWorldCoordinates };
			CallNative(Reference, "SetValuesInWorldCoordinates", SetValuesInWorldCoordinates5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetValuesInWorldCoordinates()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetValuesInWorldCoordinates", GetValuesInWorldCoordinates6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// Although a setter, it takes position by ref and reassigns it from slot 0 after the call.
		/// The caller gets the value passed in unless CallNative replaces that slot.
		/// </summary>
		public virtual unsafe void SetPosition(ref C3DPoint_float position)
		{
			object[] __Args = new object[] { position };
			CallNative(Reference, "SetPosition", SetPosition7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			position = (C3DPoint_float)__Args[0];
		}

		public virtual unsafe C3DPoint_float GetPosition()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetPosition", GetPosition8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(C3DPoint_float), "CalteVik::C3DPoint<float>", __Args);
			return (C3DPoint_float)__RetVal;
		}

		public virtual unsafe void SetRotation(float fAngle, ref C3DPoint_float rotation)
		{
			// fAngle goes in slot 0 and rotation in slot 1, the order of SetRotation9_Signature.
			object[] __Args = new object[] { fAngle, rotation };
			CallNative(Reference, "SetRotation", SetRotation9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Only the rotation point is read back. fAngle is a plain value parameter, so any
			// change to slot 0 is dropped.
			rotation = (C3DPoint_float)__Args[1];
		}

		public virtual unsafe void GetRotation(ref float fAngle, ref C3DPoint_float rotation)
		{
			// Both ref values are packed as inputs first. For example, an fAngle of 0 passed in
			// comes back as 0 unless CallNative writes a new float into slot 0.
			object[] __Args = new object[] { fAngle, rotation };
			CallNative(Reference, "GetRotation", GetRotation10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// fAngle is assigned before rotation. If the rotation cast throws, the caller's fAngle
			// has already been updated.
			fAngle = (float)__Args[0]; rotation = (C3DPoint_float)__Args[1];
		}

		public virtual unsafe void SetRotationByAngles(float fAngleTheta, float fAnglePhi)
		{
			object[] __Args = new object[] { fAngleTheta, fAnglePhi };
			CallNative(Reference, "SetRotationByAngles", SetRotationByAngles11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetRotationByAngles(ref float fAngleTheta, ref float fAnglePhi)
		{
			object[] __Args = new object[] { fAngleTheta, fAnglePhi };
			CallNative(Reference, "GetRotationByAngles", GetRotationByAngles12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Each slot is unboxed to float, so a boxed double in either slot would make the cast
			// throw.
			fAngleTheta = (float)__Args[0]; fAnglePhi = (float)__Args[1];
		}

		public virtual unsafe void SetExtents(float fA, float fB, float fC)
		{
			object[] __Args = new object[] { fA, fB, fC };
			CallNative(Reference, "SetExtents", SetExtents13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetExtents(ref float fA, ref float fB, ref float fC)
		{
			// The three extents go into slots 0, 1 and 2 and are read back from the same slots in
			// the same order.
			object[] __Args = new object[] { fA, fB, fC };
			CallNative(Reference, "GetExtents", GetExtents14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Assigned in the order fA, fB, fC. If a cast fails partway, the earlier values are
			// already updated and the later ones stay as they were.
			fA = (float)__Args[0]; fB = (float)__Args[1]; fC = (float)__Args[2];
		}

		/// <summary>
		/// A null pStyleId is boxed as null and passed on. The bool result is unboxed, so a null
		/// return would throw here.
		/// </summary>
		public virtual unsafe bool SetShapeFillStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetShapeFillStyle", SetShapeFillStyle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetShapeFillStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShapeFillStyle", GetShapeFillStyle16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe bool SetShapeLineStyle(string pStyleId)
		{
			object[] __Args = new object[] { pStyleId };
			object __RetVal = CallNative(Reference, "SetShapeLineStyle", SetShapeLineStyle17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetShapeLineStyle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetShapeLineStyle", GetShapeLineStyle18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// The image data travels as a string matched to char*. No length or format check is made
		/// here.
		/// </summary>
		public virtual unsafe bool SetTextureData(string pImageData)
		{
			object[] __Args = new object[] { pImageData };
			object __RetVal = CallNative(Reference, "SetTextureData", SetTextureData19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe string GetTextureData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetTextureData", GetTextureData20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		public virtual unsafe void SetForceGLLegacyMode(bool bForceGLLegacyMode)
		{
			object[] __Args = new object[] { bForceGLLegacyMode };
			CallNative(Reference, "SetForceGLLegacyMode", SetForceGLLegacyMode21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// Unboxed to bool, so only a boxed bool from CallNative is accepted.
		/// </summary>
		public virtual unsafe bool GetForceGLLegacyMode()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetForceGLLegacyMode", GetForceGLLegacyMode22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}
	}
}
