#region Using Directives
using System;
using System.Collections.Generic;
using CalteVik;
#endregion
namespace DordeNia {
	#region Class Definition
	/// <summary>
	/// Holds a raw native pointer to the chart together with the native parameter type lists of its
	/// wrapped calls. None of the members here allocate or free the native object.
	/// </summary>
	public class CIFacChartCartesian : CWrapperHelper, IFacChartCartesian {
		/// <summary>
		/// This field is public and writable, so any caller can repoint it. The parameterless
		/// constructor leaves it null.
		/// </summary>
		public unsafe CalteVik.IFacChartCartesian* Reference;
	
		#region Constructors
		/// <summary>
		/// Reference stays null until SetIFReference supplies a pointer.
		/// </summary>
		public unsafe CIFacChartCartesian() {
			// Success turns true only as the last step of the try block, so the finally block can
			// tell a normal exit from an exception.
			bool Success = false;
			
			try
			{
				Reference = null;
				
				Success = true;
			}
			finally
			{
				// Dispose(true) runs only when the body threw, before the exception leaves the
				// constructor. A normal construction skips it.
				if (!Success) Dispose(true);
			}
		}
		
		/// <summary>
		/// The address is reinterpreted with no type or null check, so IntPtr.Zero gives a null
		/// Reference.
		/// </summary>
		public unsafe CIFacChartCartesian(IntPtr Arg) {
			bool Success = false;
			
			try
			{
				Reference = ((CalteVik.IFacChartCartesian*)Arg.ToPointer());
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		
		/// <summary>
		/// The pointer is stored as given. Only the pointer is copied, never the native object it
		/// points to.
		/// </summary>
		public unsafe CIFacChartCartesian(CalteVik.IFacChartCartesian* Arg) {
			bool Success = false;
			
			try
			{
				Reference = Arg;
				
				Success = true;
			}
			finally
			{
				if (!Success) Dispose(true);
			}
		}
		#endregion
		
		#region IFReference Setters
		/// <summary>
		/// This overwrites the current pointer. Nothing here releases the old one or checks the new
		/// one for null.
		/// </summary>
		public unsafe void SetIFReference(CalteVik.IFacChartCartesian* Arg) {
			Reference = Arg;
		}
		#endregion
		
		#region Methods Signatures
		#region Signature BaseObject0()
		/// <summary>
		/// Each *_Signature method builds a new list of native parameter types in declaration
		/// order, one entry per parameter. An empty list means the call takes no parameters. The
		/// return type is never part of a list.
		/// </summary>
		private List<string> BaseObject0_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature SetCellPos1 (unsigned int, unsigned int)
		/// <summary>
		/// The Set and Get lists of each pair are identical, so a list alone does not show which
		/// parameters are read and which are written.
		/// </summary>
		private List<string> SetCellPos1_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature GetCellPos2 (unsigned int, unsigned int)
		private List<string> GetCellPos2_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetCellAdjustmentGroup3 (unsigned int, unsigned int)
		private List<string> SetCellAdjustmentGroup3_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature GetCellAdjustmentGroup4 (unsigned int, unsigned int)
		private List<string> GetCellAdjustmentGroup4_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetVisible5 (bool)
		private List<string> SetVisible5_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("bool");
			
			return Result;
		}
		#endregion
		
		#region Signature GetVisible6()
		private List<string> GetVisible6_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature SetIndents7 (CalteVik::CQuantity, CalteVik::CQuantity, CalteVik::CQuantity, CalteVik::CQuantity)
		/// <summary>
		/// There are four CQuantity entries. Entries are matched by position, so their order must
		/// follow the native declaration.
		/// </summary>
		private List<string> SetIndents7_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			
			return Result;
		}
		#endregion
		
		#region Signature GetIndents8 (CalteVik::CQuantity, CalteVik::CQuantity, CalteVik::CQuantity, CalteVik::CQuantity)
		private List<string> GetIndents8_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			Result.Add("CalteVik::CQuantity");
			
			return Result;
		}
		#endregion
		
		#region Signature SetAxisLabelPosition9 (CalteVik::IFacadeTypes::FacAxisLabelPosition, CalteVik::IFacadeTypes::FacAxisLabelPosition)
		private List<string> SetAxisLabelPosition9_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacAxisLabelPosition");
			Result.Add("CalteVik::IFacadeTypes::FacAxisLabelPosition");
			
			return Result;
		}
		#endregion
		
		#region Signature GetAxisLabelPosition10 (CalteVik::IFacadeTypes::FacAxisLabelPosition, CalteVik::IFacadeTypes::FacAxisLabelPosition)
		private List<string> GetAxisLabelPosition10_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacAxisLabelPosition");
			Result.Add("CalteVik::IFacadeTypes::FacAxisLabelPosition");
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleRangeManually11 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double, CalteVik::IFacadeTypes::FacScaleType)
		/// <summary>
		/// SetScaleRangeManually11 and 12 differ only by the trailing FacScaleType entry, four
		/// entries against three. The number suffix, not the base name, tells these overloads
		/// apart.
		/// </summary>
		private List<string> SetScaleRangeManually11_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			Result.Add("CalteVik::IFacadeTypes::FacScaleType");
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleRangeManually12 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double)
		private List<string> SetScaleRangeManually12_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleRangeAutomatically13 (CalteVik::IFacadeTypes::FacScaleOrientation, CalteVik::IFacadeTypes::FacScaleType)
		/// <summary>
		/// The same holds for 13 and 14: two entries against one.
		/// </summary>
		private List<string> SetScaleRangeAutomatically13_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("CalteVik::IFacadeTypes::FacScaleType");
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleRangeAutomatically14 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> SetScaleRangeAutomatically14_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature IsScaleRangeSetAutomatically15 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> IsScaleRangeSetAutomatically15_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetScaleRange16 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double, CalteVik::IFacadeTypes::FacScaleType, bool)
		/// <summary>
		/// There are five entries: orientation, two doubles, scale type and a bool. That is one
		/// more than SetScaleRangeManually11, whose first four entries it repeats.
		/// </summary>
		private List<string> GetScaleRange16_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			Result.Add("CalteVik::IFacadeTypes::FacScaleType");
			Result.Add("bool");
			
			return Result;
		}
		#endregion
		
		#region Signature SetAutoscaleRegion17 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double, double, double, double, double, double)
		/// <summary>
		/// This is an orientation followed by seven doubles, eight entries in all. Inserting or
		/// dropping one double shifts the meaning of every later position.
		/// </summary>
		private List<string> SetAutoscaleRegion17_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature GetAutoscaleRegion18 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double, double, double, double, double, double)
		private List<string> GetAutoscaleRegion18_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetAutoscaleMinRange19 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double)
		private List<string> SetAutoscaleMinRange19_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature GetAutoscaleMinRange20 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double)
		private List<string> GetAutoscaleMinRange20_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetAutoscaleXRangeConstraint21 (CalteVik::IFacadeTypes::FacAutoscaleXRangeConstraint)
		private List<string> SetAutoscaleXRangeConstraint21_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacAutoscaleXRangeConstraint");
			
			return Result;
		}
		#endregion
		
		#region Signature GetAutoscaleXRangeConstraint22()
		private List<string> GetAutoscaleXRangeConstraint22_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature TriggerAutoscale23()
		private List<string> TriggerAutoscale23_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleGaps24 (CalteVik::IFacadeTypes::FacScaleOrientation, const std::vector<double,std::allocator<double> >&)
		/// <summary>
		/// The native parameter is a const reference to a vector, but the entry keeps only the bare
		/// type, with const and &amp; dropped. Pointer marks such as IFacGuiData* are kept
		/// elsewhere. As a result, 24 and 25 have identical entries even though one passes a const
		/// reference and the other a writable one.
		/// </summary>
		private List<string> SetScaleGaps24_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("std::vector<double,std::allocator<double> >");
			
			return Result;
		}
		#endregion
		
		#region Signature GetScaleGaps25 (CalteVik::IFacadeTypes::FacScaleOrientation, std::vector<double,std::allocator<double> >&)
		private List<string> GetScaleGaps25_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("std::vector<double,std::allocator<double> >");
			
			return Result;
		}
		#endregion
		
		#region Signature AddScaleGap26 (CalteVik::IFacadeTypes::FacScaleOrientation, double, double)
		private List<string> AddScaleGap26_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("double");
			Result.Add("double");
			
			return Result;
		}
		#endregion
		
		#region Signature SetScaleSegments27 (CalteVik::IFacadeTypes::FacScaleOrientation, const std::vector<double,std::allocator<double> >&)
		private List<string> SetScaleSegments27_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("std::vector<double,std::allocator<double> >");
			
			return Result;
		}
		#endregion
		
		#region Signature GetScaleSegments28 (CalteVik::IFacadeTypes::FacScaleOrientation, std::vector<double,std::allocator<double> >&)
		private List<string> GetScaleSegments28_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			Result.Add("std::vector<double,std::allocator<double> >");
			
			return Result;
		}
		#endregion
		
		#region Signature SetGridDivisionMode29 (CalteVik::IFacadeTypes::FacGridDivisionMode, CalteVik::IFacadeTypes::FacGridDivisionMode)
		private List<string> SetGridDivisionMode29_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
			Result.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
			
			return Result;
		}
		#endregion
		
		#region Signature GetGridDivisionMode30 (CalteVik::IFacadeTypes::FacGridDivisionMode, CalteVik::IFacadeTypes::FacGridDivisionMode)
		private List<string> GetGridDivisionMode30_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
			Result.Add("CalteVik::IFacadeTypes::FacGridDivisionMode");
			
			return Result;
		}
		#endregion
		
		#region Signature SetChartTitle31 (const std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&)
		/// <summary>
		/// The wide string entry also drops const and &amp;. GetChartTitle32 lists nothing, so the
		/// title it returns appears in no list.
		/// </summary>
		private List<string> SetChartTitle31_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			
			return Result;
		}
		#endregion
		
		#region Signature GetChartTitle32()
		private List<string> GetChartTitle32_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature SetAxisTitle33 (const std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&, const std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&)
		private List<string> SetAxisTitle33_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			
			return Result;
		}
		#endregion
		
		#region Signature GetAxisTitle34 (std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&, std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&)
		private List<string> GetAxisTitle34_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			
			return Result;
		}
		#endregion
		
		#region Signature SetLabelUnitString35 (const std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&, const std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&)
		private List<string> SetLabelUnitString35_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			
			return Result;
		}
		#endregion
		
		#region Signature GetLabelUnitString36 (std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&, std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >&)
		private List<string> GetLabelUnitString36_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Result.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			
			return Result;
		}
		#endregion
		
		#region Signature SetLabelPrefixNotation37 (CalteVik::IFacadeTypes::FacPrefixNotation, CalteVik::IFacadeTypes::FacPrefixNotation)
		private List<string> SetLabelPrefixNotation37_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
			Result.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetLabelPrefixNotation38 (CalteVik::IFacadeTypes::FacPrefixNotation, CalteVik::IFacadeTypes::FacPrefixNotation)
		private List<string> GetLabelPrefixNotation38_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
			Result.Add("CalteVik::IFacadeTypes::FacPrefixNotation");
			
			return Result;
		}
		#endregion
		
		#region Signature SetMultiAxisOrder39 (int, int)
		private List<string> SetMultiAxisOrder39_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("int");
			Result.Add("int");
			
			return Result;
		}
		#endregion
		
		#region Signature GetMultiAxisOrder40 (int, int)
		private List<string> GetMultiAxisOrder40_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("int");
			Result.Add("int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetZoomGroups41 (int, int)
		/// <summary>
		/// SetZoomGroups41 takes two ints and SetZoomGroup42 takes one. Apart from the suffix, only
		/// the plural in the name separates them.
		/// </summary>
		private List<string> SetZoomGroups41_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("int");
			Result.Add("int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetZoomGroup42 (int)
		private List<string> SetZoomGroup42_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("int");
			
			return Result;
		}
		#endregion
		
		#region Signature GetZoomGroups43 (int, int)
		private List<string> GetZoomGroups43_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("int");
			Result.Add("int");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPDiagramLayoutCell44()
		/// <summary>
		/// GetSP* lists are either empty or hold the scale orientation alone, as in 45 and 49 to
		/// 52.
		/// </summary>
		private List<string> GetSPDiagramLayoutCell44_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPAxisLabelLayoutCell45 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> GetSPAxisLabelLayoutCell45_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPDiagramBackground46()
		private List<string> GetSPDiagramBackground46_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPDiagramArea47()
		private List<string> GetSPDiagramArea47_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPCoordinateSystem48()
		private List<string> GetSPCoordinateSystem48_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPScale49 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> GetSPScale49_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPGrid50 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> GetSPGrid50_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPAxisLabel51 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> GetSPAxisLabel51_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPLabelFormatter52 (CalteVik::IFacadeTypes::FacScaleOrientation)
		private List<string> GetSPLabelFormatter52_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature GetSPTitleRectangle53()
		private List<string> GetSPTitleRectangle53_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		#endregion
	}
	#endregion
}
