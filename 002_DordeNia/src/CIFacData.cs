using System;
using System.Collections.Generic;
using RsVisualCpuNET;
using CalteVik;
using Helpertypes;


namespace DordeNia
{
	/// <summary>
	/// Managed wrapper around a native IFacData pointer. It holds the pointer only: no constructor
	/// shown here allocates or releases native memory.
	/// </summary>
	public class CIFacData : CWrapperHelper, IFacData
	{
#region Attributes
		/// <summary>
		/// Raw native pointer. It may be null (the default constructor sets it to zero), so callers
		/// must check it before dereferencing.
		/// </summary>
		public unsafe CalteVik.IFacData* Reference;
#endregion
#region Constructor & Destructor
		public unsafe CIFacData()
		{
			// bSuccess stays false only if the try block throws, so the finally block calls
			// Dispose(true) just for a half-built object.
			bool bSuccess = false;
			try
			{
				// Starts with a null pointer. A real one is attached later through SetIFReference.
				Reference = (CalteVik.IFacData*)0;
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}

		public unsafe CIFacData(System.IntPtr Arg)
		{
			bool bSuccess = false;
			try
			{
				// Takes the address held by the IntPtr as it is. IntPtr.Zero gives a null
				// Reference.
				Reference = (CalteVik.IFacData*)Arg.ToPointer();
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}
		
		public unsafe CIFacData(CalteVik.IFacData* Arg)
		{
			bool bSuccess = false;
			try
			{
				Reference = Arg;
				bSuccess = true;
			}
			finally
			{
				if (!bSuccess)
				{
					Dispose(true);
				}
			}
		}

		/// <summary>
		/// Replaces the pointer without releasing the old one, so whoever owns the previous native
		/// object must free it.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IFacData* Arg)
		{
			Reference = Arg;
		}
#endregion
#region AppendValue
		/// <summary>
		/// Each _Signature method lists the native parameter types of one overload, in call order.
		/// The number in the name tells overloads of the same native function apart, so the order
		/// of the entries must match the native declaration.
		/// </summary>
		private List<String> AppendValue0_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> AppendValue1_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> AppendValue2_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("short");
			return lstSignature;
		}

		/// <summary>
		/// The Set overloads take the same types as the matching Append overloads, with an
		/// "unsigned int" inserted after the axis. For example, SetValue3 is (FacDataAxis, unsigned
		/// int, double) and AppendValue0 is (FacDataAxis, double).
		/// </summary>
		private List<String> SetValue3_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> SetValue4_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> SetValue5_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacDataAxis");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
#region AppendTuple
		/// <summary>
		/// Tuple overloads take two values of the same type, one per axis of a FacTupleDataAxes.
		/// </summary>
		private List<String> AppendTuple6_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("double");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> AppendTuple7_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("float");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> AppendTuple8_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("short");
			lstSignature.Add("short");
			return lstSignature;
		}

		private List<String> SetTuple9_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("double");
			lstSignature.Add("double");
			return lstSignature;
		}

		private List<String> SetTuple10_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("float");
			lstSignature.Add("float");
			return lstSignature;
		}

		private List<String> SetTuple11_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacTupleDataAxes");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
#region AppendStateValue
		/// <summary>
		/// State values only come in "unsigned int" and "short" forms. There is no floating-point
		/// overload.
		/// </summary>
		private List<String> AppendStateValue12_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			return lstSignature;
		}

		private List<String> AppendStateValue13_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("short");
			return lstSignature;
		}

		private List<String> SetStateValue14_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			lstSignature.Add("unsigned int");
			return lstSignature;
		}

		private List<String> SetStateValue15_Signature()
		{
			List<String> lstSignature = new List<String>();
			lstSignature.Add("CalteVik::IFacadeTypes::FacStateDataTarget");
			lstSignature.Add("unsigned int");
			lstSignature.Add("short");
			return lstSignature;
		}

#endregion
	
	
	}
}
