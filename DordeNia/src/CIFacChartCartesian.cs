/*
 * Forwards calls on a native chart object through the CallNative helper of the base class, using
 * the pointer held in Reference. Each wrapper method boxes its arguments into an object array in
 * parameter order. It passes them with the native method name and a list of native parameter types
 * from a matching private *_Signature method. After the call, any ref parameters are reassigned
 * from the same array by index, and any result is cast back from object. Overloads that share a
 * native name send different numbered lists and their own reflection info.
 */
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
				// ToPointer yields a void*, and the cast reinterprets it as the interface pointer
				// type. Only the address is stored, not the IntPtr, so the caller can reuse its
				// variable afterwards without affecting Reference.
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
			// Wrapper methods read Reference once, when they build their CallNative call. A call
			// already under way keeps the pointer it read, and only later calls use the new one.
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
		/// <summary>
		/// The two entries line up with elements 0 and 1 of the argument array in GetCellPos, the
		/// row and the column that are read back after the call.
		/// </summary>
		private List<string> GetCellPos2_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("unsigned int");
			Result.Add("unsigned int");
			
			return Result;
		}
		#endregion
		
		#region Signature SetCellAdjustmentGroup3 (unsigned int, unsigned int)
		/// <summary>
		/// These are the same two unsigned int entries as the cell position lists.
		/// SetCellAdjustmentGroup sends the row group first.
		/// </summary>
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
		/// <summary>
		/// There is one entry, for the single bool argument of SetVisible.
		/// </summary>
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
		/// <summary>
		/// These are the same four entries as SetIndents7. GetIndents fills and reads them in the
		/// order left, top, right, bottom.
		/// </summary>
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
		/// <summary>
		/// The X axis position comes first and the Y position second, matching the parameter order
		/// of SetAxisLabelPosition and elements 0 and 1 of its argument array.
		/// </summary>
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
		/// <summary>
		/// The three-parameter SetScaleRangeManually overload sends this list, even though its
		/// number is higher than that of the four-entry list 11. The numbering does not follow
		/// parameter count.
		/// </summary>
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
		/// <summary>
		/// The one-parameter SetScaleRangeAutomatically overload uses this list. List 13 goes with
		/// the two-parameter overload.
		/// </summary>
		private List<string> SetScaleRangeAutomatically14_Signature () {
			List<string> Result = new List<string>();
			
			Result.Add("CalteVik::IFacadeTypes::FacScaleOrientation");
			
			return Result;
		}
		#endregion
		
		#region Signature IsScaleRangeSetAutomatically15 (CalteVik::IFacadeTypes::FacScaleOrientation)
		/// <summary>
		/// This has one orientation entry, the same as list 14, but it is sent under a different
		/// native name.
		/// </summary>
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
		/// <summary>
		/// These are the same eight entries as list 17. GetAutoscaleRegion reads back all seven
		/// doubles, at elements 1 to 7.
		/// </summary>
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
		/// <summary>
		/// The orientation is followed by two doubles. This is the same shape as AddScaleGap26 and
		/// the Get list 20, each under its own native name.
		/// </summary>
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
		/// <summary>
		/// This is a single enum entry. Its Get counterpart, list 22, is empty because that enum
		/// comes back as the return value.
		/// </summary>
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
		/// <summary>
		/// The list is empty. TriggerAutoscale sends an empty argument array with it.
		/// </summary>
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
		/// <summary>
		/// The entries equal those of list 24, yet GetScaleGaps, like SetScaleGaps, reads the list
		/// back from element 1 after the call.
		/// </summary>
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
		/// <summary>
		/// These are the same orientation and vector entries as the scale-gap lists, sent under the
		/// native name SetScaleSegments.
		/// </summary>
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
		/// <summary>
		/// The X mode comes first, then the Y mode, in the parameter order of SetGridDivisionMode.
		/// </summary>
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
		/// <summary>
		/// There are two wide string entries, the X title first and then the Y title. Both are read
		/// back by SetAxisTitle even though the native parameters are const references.
		/// </summary>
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
		/// <summary>
		/// The X notation comes first, then the Y notation, matching elements 0 and 1 in both
		/// prefix notation wrappers.
		/// </summary>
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
		/// <summary>
		/// There are two int entries, with the X order first.
		/// </summary>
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
		/// <summary>
		/// These are the same two ints as list 41. GetZoomGroups reads both back, X from element 0
		/// and Y from element 1.
		/// </summary>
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
		/// <summary>
		/// This single orientation entry is the only argument GetSPAxisLabelLayoutCell sends.
		/// </summary>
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
		/// <summary>
		/// The list is empty because GetSPTitleRectangle takes no argument.
		/// </summary>
		private List<string> GetSPTitleRectangle53_Signature () {
			List<string> Result = new List<string>();
			
			return Result;
		}
		#endregion
		#endregion

		/// <summary>
		/// There are no arguments, so the array is empty and matches the empty BaseObject0 list.
		/// The result arrives as object, and a result of any other type makes the cast throw
		/// InvalidCastException.
		/// </summary>
		public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
		{
			object[] __Args = new object[] { };
			// The seven arguments come in the order each wrapper in this class repeats: the native
			// object pointer, the native method name, the parameter type list, the reflection info
			// of this exact overload, the managed return type, the native return type as text, and
			// the boxed arguments.
			object __RetVal = CallNative(Reference, "BaseObject", BaseObject0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CBaseObject_IBaseObject), "CalteVik::CSmartPtr<CalteVik::CBaseObject,CalteVik::IBaseObject>", __Args);
			return (CSmartPtr_CBaseObject_IBaseObject)__RetVal;
		}

		/// <summary>
		/// Both uints are by value. They go into the array as boxed copies in row, column order,
		/// and nothing is read back.
		/// </summary>
		public virtual unsafe bool SetCellPos(uint uCellRowPos, uint uCellColPos)
		{
			object[] __Args = new object[] { uCellRowPos, uCellColPos };
			object __RetVal = CallNative(Reference, "SetCellPos", SetCellPos1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Unboxing to bool needs a boxed bool. A null result throws NullReferenceException and
			// any other type throws InvalidCastException, so no default of false is produced when
			// no value comes back.
			return (bool)__RetVal;
		}

		/// <summary>
		/// Boxing copies the current values of the ref parameters into the array, so CallNative
		/// works on those copies. The caller's variables change only through the assignments after
		/// the call, and whatever the caller passed in is what goes out as the starting value.
		/// </summary>
		public virtual unsafe void GetCellPos(ref uint uCellRowPos, ref uint uCellColPos)
		{
			object[] __Args = new object[] { uCellRowPos, uCellColPos };
			CallNative(Reference, "GetCellPos", GetCellPos2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 is the row and element 1 the column. If an element still holds the boxed
			// value passed in, the caller gets its own value back. Unboxing needs exactly a boxed
			// uint, so a boxed int here would throw InvalidCastException.
			uCellRowPos = (uint)__Args[0]; uCellColPos = (uint)__Args[1];
		}

		/// <summary>
		/// This has the same shape as SetCellPos: two uints by value with the row group first, a
		/// bool result, and no read-back.
		/// </summary>
		public virtual unsafe bool SetCellAdjustmentGroup(uint uRowAdjustGroup, uint uColAdjustGroup)
		{
			object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
			object __RetVal = CallNative(Reference, "SetCellAdjustmentGroup", SetCellAdjustmentGroup3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void GetCellAdjustmentGroup(ref uint uRowAdjustGroup, ref uint uColAdjustGroup)
		{
			object[] __Args = new object[] { uRowAdjustGroup, uColAdjustGroup };
			CallNative(Reference, "GetCellAdjustmentGroup", GetCellAdjustmentGroup4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// This is the same read-back as GetCellPos: element 0 goes to the row group and
			// element 1 to the column group.
			uRowAdjustGroup = (uint)__Args[0]; uColAdjustGroup = (uint)__Args[1];
		}

		public virtual unsafe void SetVisible(bool bVisible)
		{
			object[] __Args = new object[] { bVisible };
			// typeof(void) and "void" mark the call as having no result, and the value CallNative
			// returns is not kept. bVisible is by value and is not read back.
			CallNative(Reference, "SetVisible", SetVisible5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool GetVisible()
		{
			object[] __Args = new object[] { };
			// The visibility comes only from the return value, because the array is empty and
			// GetVisible6 holds no entry.
			object __RetVal = CallNative(Reference, "GetVisible", GetVisible6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// All four CQuantity parameters are ref even in this setter. The assignments after the
		/// call overwrite them from the array, so a caller's values may differ after SetIndents
		/// returns. The read-back runs before the result is unboxed.
		/// </summary>
		public virtual unsafe bool SetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
		{
			// The order left, top, right, bottom fixes elements 0 to 3, which are used both by the
			// list and by the read-back after the call.
			object[] __Args = new object[] { left, top, right, bottom };
			object __RetVal = CallNative(Reference, "SetIndents", SetIndents7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
			return (bool)__RetVal;
		}

		public virtual unsafe void GetIndents(ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
		{
			object[] __Args = new object[] { left, top, right, bottom };
			CallNative(Reference, "GetIndents", GetIndents8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// This is the same four-way read-back as SetIndents, without a result: left, top,
			// right and bottom come from elements 0, 1, 2 and 3.
			left = (CQuantity)__Args[0]; top = (CQuantity)__Args[1]; right = (CQuantity)__Args[2]; bottom = (CQuantity)__Args[3];
		}

		public virtual unsafe void SetAxisLabelPosition(FacAxisLabelPosition eXAxisLabelPosition, FacAxisLabelPosition eYAxisLabelPosition)
		{
			// Both enums go in as boxed copies. Nothing is read back, so the caller's values stay
			// as passed.
			object[] __Args = new object[] { eXAxisLabelPosition, eYAxisLabelPosition };
			CallNative(Reference, "SetAxisLabelPosition", SetAxisLabelPosition9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetAxisLabelPosition(ref FacAxisLabelPosition eXAxisLabelPosition, ref FacAxisLabelPosition eYAxisLabelPosition)
		{
			object[] __Args = new object[] { eXAxisLabelPosition, eYAxisLabelPosition };
			CallNative(Reference, "GetAxisLabelPosition", GetAxisLabelPosition10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 gives the X position and element 1 the Y position. Swapping the order of
			// the array would swap which variable receives which axis.
			eXAxisLabelPosition = (FacAxisLabelPosition)__Args[0]; eYAxisLabelPosition = (FacAxisLabelPosition)__Args[1];
		}

		/// <summary>
		/// This three-parameter overload sends list 12, and the four-parameter one after it sends
		/// list 11, both under the native name SetScaleRangeManually. For example,
		/// SetScaleRangeManually(o, 0.0, 100.0) binds here and sends three elements, while adding a
		/// FacScaleType argument binds the next overload and sends four.
		/// </summary>
		public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax)
		{
			object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax };
			object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetScaleRangeManually(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax, FacScaleType eFacScaleType)
		{
			object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType };
			object __RetVal = CallNative(Reference, "SetScaleRangeManually", SetScaleRangeManually11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// This one-parameter overload sends list 14 with a single element. The two-parameter
		/// overload after it sends list 13 and adds the scale type as element 1.
		/// </summary>
		public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetScaleRangeAutomatically(FacScaleOrientation eScaleOrientation, FacScaleType eFacScaleType)
		{
			object[] __Args = new object[] { eScaleOrientation, eFacScaleType };
			object __RetVal = CallNative(Reference, "SetScaleRangeAutomatically", SetScaleRangeAutomatically13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool IsScaleRangeSetAutomatically(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			// The one orientation is by value, and the result is a bool. Nothing is read back.
			object __RetVal = CallNative(Reference, "IsScaleRangeSetAutomatically", IsScaleRangeSetAutomatically15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// The orientation is by value at element 0 and is not read back. The other four parameters
		/// are ref and come from elements 1 to 4, so the array holds five elements to match the
		/// five entries of GetScaleRange16.
		/// </summary>
		public virtual unsafe void GetScaleRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax, ref FacScaleType eFacScaleType, ref bool bIsSetAutomatically)
		{
			object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax, eFacScaleType, bIsSetAutomatically };
			CallNative(Reference, "GetScaleRange", GetScaleRange16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The read-back starts at 1 because element 0 holds the orientation: dScaleMin is at
			// 1, dScaleMax at 2, the scale type at 3 and the flag at 4.
			dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2]; eFacScaleType = (FacScaleType)__Args[3]; bIsSetAutomatically = (bool)__Args[4];
		}

		public virtual unsafe bool SetAutoscaleRegion(FacScaleOrientation eScaleOrientation, double dViewMinShare, double dViewMinShareMin, double dViewMinShareMax, double dViewMaxShare, double dViewMaxShareMin, double dViewMaxShareMax, double dTimeoutMS)
		{
			// There are eight elements, all by value, matching SetAutoscaleRegion17: the
			// orientation at element 0 and dTimeoutMS last at 7. They are copies, so none is read
			// back.
			object[] __Args = new object[] { eScaleOrientation, dViewMinShare, dViewMinShareMin, dViewMinShareMax, dViewMaxShare, dViewMaxShareMin, dViewMaxShareMax, dTimeoutMS };
			object __RetVal = CallNative(Reference, "SetAutoscaleRegion", SetAutoscaleRegion17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetAutoscaleRegion(FacScaleOrientation eScaleOrientation, ref double dViewMinShare, ref double dViewMinShareMin, ref double dViewMinShareMax, ref double dViewMaxShare, ref double dViewMaxShareMin, ref double dViewMaxShareMax, ref double dTimeoutMS)
		{
			object[] __Args = new object[] { eScaleOrientation, dViewMinShare, dViewMinShareMin, dViewMinShareMax, dViewMaxShare, dViewMaxShareMin, dViewMaxShareMax, dTimeoutMS };
			object __RetVal = CallNative(Reference, "GetAutoscaleRegion", GetAutoscaleRegion18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// There are seven read-backs, from element 1 (dViewMinShare) to element 7
			// (dTimeoutMS). For example, dViewMaxShare, the fifth parameter, is at element 4
			// because the orientation takes element 0.
			dViewMinShare = (double)__Args[1]; dViewMinShareMin = (double)__Args[2]; dViewMinShareMax = (double)__Args[3]; dViewMaxShare = (double)__Args[4]; dViewMaxShareMin = (double)__Args[5]; dViewMaxShareMax = (double)__Args[6]; dTimeoutMS = (double)__Args[7];
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetAutoscaleMinRange(FacScaleOrientation eScaleOrientation, double dScaleMin, double dScaleMax)
		{
			// The orientation and two doubles are by value, in the same order as the three entries
			// of list 19.
			object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax };
			object __RetVal = CallNative(Reference, "SetAutoscaleMinRange", SetAutoscaleMinRange19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetAutoscaleMinRange(FacScaleOrientation eScaleOrientation, ref double dScaleMin, ref double dScaleMax)
		{
			object[] __Args = new object[] { eScaleOrientation, dScaleMin, dScaleMax };
			object __RetVal = CallNative(Reference, "GetAutoscaleMinRange", GetAutoscaleMinRange20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Element 1 goes to dScaleMin and element 2 to dScaleMax. The bool result is unboxed
			// only after both are assigned.
			dScaleMin = (double)__Args[1]; dScaleMax = (double)__Args[2];
			return (bool)__RetVal;
		}

		public virtual unsafe void SetAutoscaleXRangeConstraint(FacAutoscaleXRangeConstraint eAutoscaleXRangeConstraint)
		{
			object[] __Args = new object[] { eAutoscaleXRangeConstraint };
			// The one enum is by value, and the call's return value is not kept.
			CallNative(Reference, "SetAutoscaleXRangeConstraint", SetAutoscaleXRangeConstraint21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe FacAutoscaleXRangeConstraint GetAutoscaleXRangeConstraint()
		{
			object[] __Args = new object[] { };
			// The enum comes back only as the return value. The native type string names the same
			// enum that list 21 uses for the setter's argument.
			object __RetVal = CallNative(Reference, "GetAutoscaleXRangeConstraint", GetAutoscaleXRangeConstraint22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(FacAutoscaleXRangeConstraint), "CalteVik::IFacadeTypes::FacAutoscaleXRangeConstraint", __Args);
			return (FacAutoscaleXRangeConstraint)__RetVal;
		}

		public virtual unsafe void TriggerAutoscale()
		{
			object[] __Args = new object[] { };
			// Both the argument array and the list are empty, and nothing comes back to the
			// caller.
			CallNative(Reference, "TriggerAutoscale", TriggerAutoscale23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		/// <summary>
		/// List&lt;double&gt; is a reference type, so element 1 holds the caller's own list, not a
		/// copy. Changes made to its contents during the call show through the caller's variable
		/// even without the read-back.
		/// </summary>
		public virtual unsafe bool SetScaleGaps(FacScaleOrientation eScaleOrientation, ref List<double> vScaleGaps)
		{
			object[] __Args = new object[] { eScaleOrientation, vScaleGaps };
			object __RetVal = CallNative(Reference, "SetScaleGaps", SetScaleGaps24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// The read-back changes the caller's variable only when element 1 has been replaced by
			// another object. A null list goes in as a null element, and casting a null element
			// yields null without throwing.
			vScaleGaps = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		/// <summary>
		/// This has the same handling as SetScaleGaps. When the caller passes null, vScaleGaps ends
		/// up as whatever CallNative leaves in element 1.
		/// </summary>
		public virtual unsafe bool GetScaleGaps(FacScaleOrientation eScaleOrientation, ref List<double> vScaleGaps)
		{
			object[] __Args = new object[] { eScaleOrientation, vScaleGaps };
			object __RetVal = CallNative(Reference, "GetScaleGaps", GetScaleGaps25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleGaps = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe bool AddScaleGap(FacScaleOrientation eScaleOrientation, double dGapMin, double dGapMax)
		{
			// There are three by-value elements matching AddScaleGap26, and nothing is read back.
			object[] __Args = new object[] { eScaleOrientation, dGapMin, dGapMax };
			object __RetVal = CallNative(Reference, "AddScaleGap", AddScaleGap26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		/// <summary>
		/// This has the same handling as SetScaleGaps under the native name SetScaleSegments: the
		/// caller's list object sits at element 1 and is read back from there.
		/// </summary>
		public virtual unsafe bool SetScaleSegments(FacScaleOrientation eScaleOrientation, ref List<double> vScaleSegments)
		{
			object[] __Args = new object[] { eScaleOrientation, vScaleSegments };
			object __RetVal = CallNative(Reference, "SetScaleSegments", SetScaleSegments27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			vScaleSegments = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe bool GetScaleSegments(FacScaleOrientation eScaleOrientation, ref List<double> vScaleSegments)
		{
			object[] __Args = new object[] { eScaleOrientation, vScaleSegments };
			object __RetVal = CallNative(Reference, "GetScaleSegments", GetScaleSegments28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// As in GetScaleGaps, the variable is reassigned from element 1, which still holds the
			// same list object unless it was replaced.
			vScaleSegments = (List<double>)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void SetGridDivisionMode(FacGridDivisionMode eXGridDivisionMode, FacGridDivisionMode eYGridDivisionMode)
		{
			// The X mode is at element 0 and the Y mode at element 1, both by value.
			object[] __Args = new object[] { eXGridDivisionMode, eYGridDivisionMode };
			CallNative(Reference, "SetGridDivisionMode", SetGridDivisionMode29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetGridDivisionMode(ref FacGridDivisionMode eXGridDivisionMode, ref FacGridDivisionMode eYGridDivisionMode)
		{
			object[] __Args = new object[] { eXGridDivisionMode, eYGridDivisionMode };
			CallNative(Reference, "GetGridDivisionMode", GetGridDivisionMode30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 goes to the X mode and element 1 to the Y mode.
			eXGridDivisionMode = (FacGridDivisionMode)__Args[0]; eYGridDivisionMode = (FacGridDivisionMode)__Args[1];
		}

		/// <summary>
		/// Strings are immutable, so the title cannot change in place. The caller's variable
		/// changes only if CallNative stores a different string in element 0.
		/// </summary>
		public virtual unsafe void SetChartTitle(ref string wsChartTitle)
		{
			object[] __Args = new object[] { wsChartTitle };
			CallNative(Reference, "SetChartTitle", SetChartTitle31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			wsChartTitle = (string)__Args[0];
		}

		public virtual unsafe string GetChartTitle()
		{
			object[] __Args = new object[] { };
			// The title comes back only as the return value, with an empty argument array. The
			// cast from object accepts null, so a null result is returned as null.
			object __RetVal = CallNative(Reference, "GetChartTitle", GetChartTitle32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
			return (string)__RetVal;
		}

		/// <summary>
		/// Both titles are read back after the call, X from element 0 and Y from element 1, before
		/// the bool result is unboxed.
		/// </summary>
		public virtual unsafe bool SetAxisTitle(ref string wsXAxisTitle, ref string wsYAxisTitle)
		{
			object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle };
			object __RetVal = CallNative(Reference, "SetAxisTitle", SetAxisTitle33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			wsXAxisTitle = (string)__Args[0]; wsYAxisTitle = (string)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void GetAxisTitle(ref string wsXAxisTitle, ref string wsYAxisTitle)
		{
			object[] __Args = new object[] { wsXAxisTitle, wsYAxisTitle };
			CallNative(Reference, "GetAxisTitle", GetAxisTitle34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// This is the same read-back as SetAxisTitle, without a result.
			wsXAxisTitle = (string)__Args[0]; wsYAxisTitle = (string)__Args[1];
		}

		/// <summary>
		/// This follows the SetAxisTitle pattern: two strings by ref, read back from elements 0 and
		/// 1, then the bool result.
		/// </summary>
		public virtual unsafe bool SetLabelUnitString(ref string wsXUnitString, ref string wsYUnitString)
		{
			object[] __Args = new object[] { wsXUnitString, wsYUnitString };
			object __RetVal = CallNative(Reference, "SetLabelUnitString", SetLabelUnitString35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			wsXUnitString = (string)__Args[0]; wsYUnitString = (string)__Args[1];
			return (bool)__RetVal;
		}

		public virtual unsafe void GetLabelUnitString(ref string wsXUnitString, ref string wsYUnitString)
		{
			object[] __Args = new object[] { wsXUnitString, wsYUnitString };
			CallNative(Reference, "GetLabelUnitString", GetLabelUnitString36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 goes to the X unit string and element 1 to the Y unit string.
			wsXUnitString = (string)__Args[0]; wsYUnitString = (string)__Args[1];
		}

		public virtual unsafe void SetLabelPrefixNotation(FacPrefixNotation eXPrefixNotation, FacPrefixNotation eYPrefixNotation)
		{
			// Both enums are by value with X first, and nothing is read back.
			object[] __Args = new object[] { eXPrefixNotation, eYPrefixNotation };
			CallNative(Reference, "SetLabelPrefixNotation", SetLabelPrefixNotation37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetLabelPrefixNotation(ref FacPrefixNotation eXPrefixNotation, ref FacPrefixNotation eYPrefixNotation)
		{
			object[] __Args = new object[] { eXPrefixNotation, eYPrefixNotation };
			CallNative(Reference, "GetLabelPrefixNotation", GetLabelPrefixNotation38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 goes to X and element 1 to Y.
			eXPrefixNotation = (FacPrefixNotation)__Args[0]; eYPrefixNotation = (FacPrefixNotation)__Args[1];
		}

		public virtual unsafe void SetMultiAxisOrder(int iXAxisOrder, int iYAxisOrder)
		{
			// Two ints are passed by value, with the X order first.
			object[] __Args = new object[] { iXAxisOrder, iYAxisOrder };
			CallNative(Reference, "SetMultiAxisOrder", SetMultiAxisOrder39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetMultiAxisOrder(ref int iXAxisOrder, ref int iYAxisOrder)
		{
			object[] __Args = new object[] { iXAxisOrder, iYAxisOrder };
			CallNative(Reference, "GetMultiAxisOrder", GetMultiAxisOrder40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Element 0 goes to the X order and element 1 to the Y order.
			iXAxisOrder = (int)__Args[0]; iYAxisOrder = (int)__Args[1];
		}

		/// <summary>
		/// This sends two ints with list 41 under the native name SetZoomGroups. SetZoomGroup,
		/// next, sends one int under its own name.
		/// </summary>
		public virtual unsafe void SetZoomGroups(int iZoomGroupX, int iZoomGroupY)
		{
			object[] __Args = new object[] { iZoomGroupX, iZoomGroupY };
			CallNative(Reference, "SetZoomGroups", SetZoomGroups41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void SetZoomGroup(int iZoomGroup)
		{
			object[] __Args = new object[] { iZoomGroup };
			// One int is sent with list 42, and nothing is read back.
			CallNative(Reference, "SetZoomGroup", SetZoomGroup42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void GetZoomGroups(ref int iZoomGroupX, ref int iZoomGroupY)
		{
			object[] __Args = new object[] { iZoomGroupX, iZoomGroupY };
			CallNative(Reference, "GetZoomGroups", GetZoomGroups43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// X comes from element 0 and Y from element 1. This class has no getter that takes a
			// single zoom group.
			iZoomGroupX = (int)__Args[0]; iZoomGroupY = (int)__Args[1];
		}

		/// <summary>
		/// No argument is sent. The layout cell comes back as the return value, cast to the layout
		/// cell smart pointer wrapper.
		/// </summary>
		public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPDiagramLayoutCell()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSPDiagramLayoutCell", GetSPDiagramLayoutCell44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
			return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
		}

		/// <summary>
		/// This returns the same wrapper type as GetSPDiagramLayoutCell but sends the orientation
		/// as its single argument.
		/// </summary>
		public virtual unsafe CSmartPtr_CLayoutCell_ILayoutCell GetSPAxisLabelLayoutCell(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "GetSPAxisLabelLayoutCell", GetSPAxisLabelLayoutCell45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutCell_ILayoutCell), "CalteVik::CSmartPtr<CalteVik::CLayoutCell,CalteVik::ILayoutCell>", __Args);
			return (CSmartPtr_CLayoutCell_ILayoutCell)__RetVal;
		}

		/// <summary>
		/// Like the other argument-free GetSP methods, this differs from them only in the native
		/// name and in the wrapper type and native type string given for the result.
		/// </summary>
		public virtual unsafe CSmartPtr_CRectangle_IRectangle GetSPDiagramBackground()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSPDiagramBackground", GetSPDiagramBackground46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CRectangle_IRectangle), "CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>", __Args);
			return (CSmartPtr_CRectangle_IRectangle)__RetVal;
		}

		public virtual unsafe CSmartPtr_CDiagramArea_IDiagramArea GetSPDiagramArea()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSPDiagramArea", GetSPDiagramArea47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDiagramArea_IDiagramArea), "CalteVik::CSmartPtr<CalteVik::CDiagramArea,CalteVik::IDiagramArea>", __Args);
			return (CSmartPtr_CDiagramArea_IDiagramArea)__RetVal;
		}

		public virtual unsafe CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian GetSPCoordinateSystem()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSPCoordinateSystem", GetSPCoordinateSystem48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian), "CalteVik::CSmartPtr<CalteVik::CCoordinateSystemCartesian,CalteVik::ICoordinateSystemCartesian>", __Args);
			return (CSmartPtr_CCoordinateSystemCartesian_ICoordinateSystemCartesian)__RetVal;
		}

		/// <summary>
		/// The orientation is the one argument and matches the one entry of list 49. The result is
		/// cast to the scale smart pointer wrapper.
		/// </summary>
		public virtual unsafe CSmartPtr_CScale_IScale GetSPScale(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "GetSPScale", GetSPScale49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CScale_IScale), "CalteVik::CSmartPtr<CalteVik::CScale,CalteVik::IScale>", __Args);
			return (CSmartPtr_CScale_IScale)__RetVal;
		}

		/// <summary>
		/// This has the same argument handling as GetSPScale, under the native name GetSPGrid and
		/// with the grid wrapper as the result type.
		/// </summary>
		public virtual unsafe CSmartPtr_CGridCartesian_IGridCartesian GetSPGrid(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "GetSPGrid", GetSPGrid50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CGridCartesian_IGridCartesian), "CalteVik::CSmartPtr<CalteVik::CGridCartesian,CalteVik::IGridCartesian>", __Args);
			return (CSmartPtr_CGridCartesian_IGridCartesian)__RetVal;
		}

		/// <summary>
		/// The orientation is the only argument, by value and not read back.
		/// </summary>
		public virtual unsafe CSmartPtr_CAxisLabel_IAxisLabel GetSPAxisLabel(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "GetSPAxisLabel", GetSPAxisLabel51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CAxisLabel_IAxisLabel), "CalteVik::CSmartPtr<CalteVik::CAxisLabel,CalteVik::IAxisLabel>", __Args);
			return (CSmartPtr_CAxisLabel_IAxisLabel)__RetVal;
		}

		/// <summary>
		/// The orientation is the only argument. The result is cast to the label formatter wrapper.
		/// </summary>
		public virtual unsafe CSmartPtr_CLabelFormatter_ILabelFormatter GetSPLabelFormatter(FacScaleOrientation eScaleOrientation)
		{
			object[] __Args = new object[] { eScaleOrientation };
			object __RetVal = CallNative(Reference, "GetSPLabelFormatter", GetSPLabelFormatter52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLabelFormatter_ILabelFormatter), "CalteVik::CSmartPtr<CalteVik::CLabelFormatter,CalteVik::ILabelFormatter>", __Args);
			return (CSmartPtr_CLabelFormatter_ILabelFormatter)__RetVal;
		}

		/// <summary>
		/// This sends an empty array and the empty list 53. The title rectangle comes back only as
		/// the return value.
		/// </summary>
		public virtual unsafe CSmartPtr_CTextRectangle_ITextRectangle GetSPTitleRectangle()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "GetSPTitleRectangle", GetSPTitleRectangle53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CTextRectangle_ITextRectangle), "CalteVik::CSmartPtr<CalteVik::CTextRectangle,CalteVik::ITextRectangle>", __Args);
			return (CSmartPtr_CTextRectangle_ITextRectangle)__RetVal;
		}
	}
	#endregion
}
