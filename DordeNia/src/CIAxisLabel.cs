/*
 * Wraps a native CalteVik IAxisLabel through a bare pointer and forwards every public method to
 * CallNative, which comes from CWrapperHelper. Each call passes a native method name, a new list
 * of native parameter type names, the reflected current method, the managed return type with its
 * native type text, and an object array holding the arguments in signature order. Methods with ref
 * parameters read them back from that array after the call, so whatever the array then holds
 * becomes the caller's value. Setters and getters come in pairs, and many take a GridType selector
 * as their first argument. Reference must point at a native object before any of these methods
 * runs.
 */
using System.Runtime.InteropServices;

namespace DordeNia
{
   //'/ interface wrapper              CalteVik::IAxisLabel
   //'/ implementing CBaseObject                : IBaseObject
   //'/ implementing CContextGroup              : IContextGroup
   //'/ implementing CDisplayObject             : IDisplayObject
   //'/ implementing CLayoutableObject          : ILayoutableObject
   [ComVisibleAttribute(false)]
   public class CIAxisLabel : CWrapperHelper, IAxisLabel
   {
      /// <summary>
      /// Holds a bare native pointer to a CalteVik IAxisLabel. The garbage collector does not track
      /// the object behind it, so that object must outlive every use of this wrapper. Two wrappers
      /// given the same address share one native object.
      /// </summary>
      public unsafe CalteVik.IAxisLabel* Reference;

      /// <summary>
      /// Reference stays null until SetIFReference or a constructor argument supplies an address.
      /// </summary>
      public unsafe CIAxisLabel () { try { Reference = (CalteVik.IAxisLabel*)0; } catch { Dispose (true); throw; } }
      /// <summary>
      /// ToPointer only reinterprets the address and does no type check. The IntPtr must point at a
      /// CalteVik IAxisLabel, and IntPtr.Zero gives a null Reference.
      /// </summary>
      public unsafe CIAxisLabel (System.IntPtr Arg) { try { Reference = (CalteVik.IAxisLabel*)Arg.ToPointer (); } catch { Dispose (true); throw; } }
      /// <summary>
      /// The pointer is stored exactly as given, null included.
      /// </summary>
      public unsafe CIAxisLabel (CalteVik.IAxisLabel* Arg) { try { Reference = Arg; } catch { Dispose (true); throw; } }
      /// <summary>
      /// Replaces the stored address and does nothing with the previous one, so the old native
      /// object is neither released nor notified here. Other wrappers that hold the old address
      /// keep it.
      /// </summary>
      public unsafe void SetIFReference (CalteVik.IAxisLabel* Arg) { Reference = Arg; }

      /// <summary>
      /// Each _Signature method builds a new list of native parameter type names, in the order the
      /// native method declares them. An empty list means the method takes no parameters. Every
      /// call returns a fresh list, so changing one result never affects another. BaseObject0
      /// records none.
      /// </summary>
      private System.Collections.Generic.List<string> BaseObject0_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      /// <summary>
      /// Signatures 0 to 3 are all empty. The four accessors further down differ only in the name
      /// and smart-pointer type they hand to CallNative.
      /// </summary>
      private System.Collections.Generic.List<string> ContextGroup1_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> DisplayObject2_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> LayoutableObject3_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      /// <summary>
      /// The numeric suffixes count up in the same order as the public methods below, starting at 4
      /// after the four accessors. The suffix is what keeps each helper name distinct.
      /// </summary>
      private System.Collections.Generic.List<string> SetLabelFont4_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The grid selector comes first and the font text second, as a narrow char* string.
         // Entries are recorded only by position, so swapping these two Adds would describe a
         // different native parameter order.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      /// <summary>
      /// GetLabelFont5 passes the selector only. The font id returns through the char* text that
      /// GetLabelFont gives to CallNative.
      /// </summary>
      private System.Collections.Generic.List<string> GetLabelFont5_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The getter keeps the grid selector but has no font entry, so the font is not among its
         // parameters.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryLabelFont6_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The boundary and gap variants record only the char* value, with no grid selector in
         // front of it.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetBoundaryLabelFont7_Signature()
      {
         // Empty: unlike GetLabelFont5, this getter takes no grid selector and returns the
         // boundary font id as char*.
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetGapLabelFont8_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Same single char* shape as SetBoundaryLabelFont6. Only the method name sent to
         // CallNative differs.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetGapLabelFont9_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Empty, like its boundary counterpart.
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelStyle10_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // SetLabelStyle10 repeats the selector-then-char* order of SetLabelFont4, so the style id
         // must be element 1 of the argument array.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelStyle11_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The style getter keeps the selector alone, as GetLabelFont5 does.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryLabelStyle12_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Boundary style, like boundary font, is a single char* with no selector.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetBoundaryLabelStyle13_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetGapLabelStyle14_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // SetGapLabelStyle14 matches SetBoundaryLabelStyle12 entry for entry.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetGapLabelStyle15_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelExtendedBackground16_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // Four CQuantity entries follow the grid selector. Nothing tells them apart except their
         // position, so their order must match the native declaration exactly.
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelExtendedBackground17_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // Unlike most getters here, this one records the same five types as its setter, so the
         // four quantities are parameters of the getter as well.
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelOffsetToTicks18_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The one-quantity form of the per-grid pattern: the selector, then a single CQuantity,
         // compared with four in SetLabelExtendedBackground16.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelOffsetToTicks19_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The offset getter keeps only the selector. Its CQuantity comes back as the return value
         // named in GetLabelOffsetToTicks.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelFormatter20_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Formatter ids use the same selector-then-char* pair as label fonts and styles.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelFormatter21_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The formatter getter keeps only the selector and returns the id as char*.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelResolution22_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A plain double, not a CQuantity.
         Signature.Add ("double");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelResolution23_Signature()
      {
         // Empty. The resolution comes back as the double return value.
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAlignmentReference24_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // Nested enumerations keep their full CalteVik::IAxisLabel:: qualification, like the
         // GridType entries.
         Signature.Add ("CalteVik::IAxisLabel::AlignmentReference");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAlignmentReference25_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The AlignmentReference entry is dropped and only the selector is kept, so the
         // enumeration value is returned rather than passed.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetDecimalAlignment26_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A single bool with no grid selector, so this flag is not set per grid.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetDecimalAlignment27_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Empty getter for the decimal-alignment flag. It returns a bool.
         return Signature;
      }

      private System.Collections.Generic.List<string> SetForceSign28_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Like SetDecimalAlignment26, this records a lone bool with no selector.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetForceSign29_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetExponentSubst30_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A single fully qualified ExponentSubst value, with no selector.
         Signature.Add ("CalteVik::IAxisLabel::ExponentSubst");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetExponentSubst31_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetHideGridLinesWithoutLabels32_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // SetHideGridLinesWithoutLabels32 and SetHideTickLinesWithoutLabels34 each record one
         // bool. Both getters record nothing.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetHideGridLinesWithoutLabels33_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetHideTickLinesWithoutLabels34_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetHideTickLinesWithoutLabels35_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetTickLineStyle36_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The style id comes second, after the selector, as in SetLabelStyle10.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetTickLineStyle37_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Only the selector. The tick line style id is the char* return.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetTickLineSize38_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // The size is a CQuantity after the grid selector. The getter records only the selector.
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetTickLineSize39_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Only the selector. The tick size comes back as the CQuantity return.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetTickLinePos40_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // TickLinePos is an IAxisLabel enumeration, while GridType comes from ICoreTypes.
         Signature.Add ("CalteVik::IAxisLabel::TickLinePos");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetTickLinePos41_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Only the selector. The TickLinePos value is returned.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetTickLinesVisible42_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         // Here visibility is a bool per grid, whereas SetBoundaryTickLinesVisible44 records the
         // bool alone.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetTickLinesVisible43_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Only the selector. Per-grid tick visibility comes back as a bool.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryTickLinesVisible44_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The bool alone, in contrast with the per-grid SetTickLinesVisible42.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetBoundaryTickLinesVisible45_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAxisLineStyle46_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // SetAxisLineStyle46 and SetAxisRegionBackgroundStyle48 each take one char* style id and
         // no selector.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAxisLineStyle47_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAxisRegionBackgroundStyle48_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAxisRegionBackgroundStyle49_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAxisPos50_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // One AxisPos value with no grid selector.
         Signature.Add ("CalteVik::IAxisLabel::AxisPos");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAxisPos51_Signature()
      {
         // Empty. The AxisPos value is returned.
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAxisLabelPosition52_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A plain double, as in SetLabelResolution22.
         Signature.Add ("double");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAxisLabelPosition53_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetGapTickLineStyle54_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The gap tick style takes one char* with no selector.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetGapTickLineStyle55_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetGapTickLineSize56_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The gap tick size records a CQuantity with no grid selector, unlike SetTickLineSize38.
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetGapTickLineSize57_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Empty. The gap tick size comes back as the CQuantity return.
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelsVisible58_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The same selector-then-bool pattern as SetTickLinesVisible42.
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelsVisible59_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryLabelsVisible60_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Boundary label visibility is a lone bool, like boundary tick visibility.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetBoundaryLabelsVisible61_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetPerDivisionLabelVisible62_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // SetPerDivisionLabelVisible62 and SetAllowLabelsOnBoundary64 each record one bool. Their
         // getters record none.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetPerDivisionLabelVisible63_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAllowLabelsOnBoundary64_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetAllowLabelsOnBoundary65_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetZoomUpperText66_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The type is written as the full std::basic_string<wchar_t,...> instantiation, including
         // the space between the closing angle brackets. The alias std::wstring would be a
         // different string. Unlike the char* font and style entries, this text parameter is
         // wide-character.
         Signature.Add ("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetZoomUpperText67_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Both zoom text getters record no parameters.
         return Signature;
      }

      private System.Collections.Generic.List<string> SetZoomLowerText68_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Records the same full wide-string instantiation as SetZoomUpperText66, character for
         // character.
         Signature.Add ("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetZoomLowerText69_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetZoomstateLabelFont70_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The zoom-state font and style setters each take a single char* id.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetZoomstateLabelFont71_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetZoomstateLabelStyle72_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetZoomstateLabelStyle73_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelVisible74_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // A single bool for unit label visibility.
         Signature.Add ("bool");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelVisible75_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelText76_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The third wide-string parameter, after the two zoom texts.
         Signature.Add ("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelText77_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelPosition78_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The same UnitLabelPosition type is the third entry of
         // GetUnitLabelExtendedContentSize97.
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelPosition");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelPosition79_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelXOffset80_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The X and Y offsets of the unit label each record one CQuantity and no selector.
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelXOffset81_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelYOffset82_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelYOffset83_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelHAlign84_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // The horizontal alignment, vertical alignment, orientation and outside-behaviour setters
         // each record one nested IAxisLabel enumeration. Their getters record none.
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelAlignmentHorizontal");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelHAlign85_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelVAlign86_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelAlignmentVertical");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelVAlign87_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelOrientation88_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelOrientation");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelOrientation89_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelOutsideBehaviour90_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelOutsideBehaviour");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelOutsideBehaviour91_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelFont92_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Unit label font and style each take one char* id.
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelFont93_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetUnitLabelStyle94_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelStyle95_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelContentSize96_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         // Two int entries and no grid selector.
         Signature.Add ("int");
         Signature.Add ("int");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetUnitLabelExtendedContentSize97_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("int");
         Signature.Add ("int");
         // The UnitLabelPosition entry comes third, after both ints. It is the only difference
         // from GetUnitLabelContentSize96.
         Signature.Add ("CalteVik::IAxisLabel::UnitLabelPosition");
         return Signature;
      }

      public virtual unsafe CSmartPtr_CBaseObject_IBaseObject BaseObject()
      {
         object[] __Args = new object[] { };
         // Each accessor passes an empty argument array and an empty signature, and names the
         // CSmartPtr template instantiation as the native return type. The managed type given to
         // CallNative is the same class the result is then cast to.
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
         object __RetVal = CallNative(Reference, "DisplayObject", DisplayObject2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CDisplayObject_IDisplayObject), "CalteVik::CSmartPtr<CalteVik::CDisplayObject,CalteVik::IDisplayObject>", __Args);
         return (CSmartPtr_CDisplayObject_IDisplayObject)__RetVal;
      }

      public virtual unsafe CSmartPtr_CLayoutableObject_ILayoutableObject LayoutableObject()
      {
         object[] __Args = new object[] { };
         // Same pattern with the layoutable smart pointer. CIAnnotation has no accessor of this
         // kind.
         object __RetVal = CallNative(Reference, "LayoutableObject", LayoutableObject3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CSmartPtr_CLayoutableObject_ILayoutableObject), "CalteVik::CSmartPtr<CalteVik::CLayoutableObject,CalteVik::ILayoutableObject>", __Args);
         return (CSmartPtr_CLayoutableObject_ILayoutableObject)__RetVal;
      }

      public virtual unsafe bool SetLabelFont(GridType eType, string pFontId)
      {
         // Arguments are placed in the order of SetLabelFont4_Signature: the grid selector at
         // index 0 and the font id at index 1.
         object[] __Args = new object[] { eType, pFontId };
         object __RetVal = CallNative(Reference, "SetLabelFont", SetLabelFont4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         // Unboxing to bool needs CallNative to return a boxed bool. A null or any other boxed
         // type throws.
         return (bool)__RetVal;
      }

      public virtual unsafe string GetLabelFont(GridType eType)
      {
         object[] __Args = new object[] { eType };
         // The native return text is char*. A null result passes through the string cast
         // unchanged.
         object __RetVal = CallNative(Reference, "GetLabelFont", GetLabelFont5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetBoundaryLabelFont(string pFontId)
      {
         object[] __Args = new object[] { pFontId };
         object __RetVal = CallNative(Reference, "SetBoundaryLabelFont", SetBoundaryLabelFont6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetBoundaryLabelFont()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetBoundaryLabelFont", GetBoundaryLabelFont7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetGapLabelFont(string pFontId)
      {
         object[] __Args = new object[] { pFontId };
         object __RetVal = CallNative(Reference, "SetGapLabelFont", SetGapLabelFont8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetGapLabelFont()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetGapLabelFont", GetGapLabelFont9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetLabelStyle(GridType eType, string pStyleId)
      {
         object[] __Args = new object[] { eType, pStyleId };
         // The same two-element layout as SetLabelFont: the selector, then the style id.
         object __RetVal = CallNative(Reference, "SetLabelStyle", SetLabelStyle10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetLabelStyle(GridType eType)
      {
         object[] __Args = new object[] { eType };
         object __RetVal = CallNative(Reference, "GetLabelStyle", GetLabelStyle11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetBoundaryLabelStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         object __RetVal = CallNative(Reference, "SetBoundaryLabelStyle", SetBoundaryLabelStyle12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetBoundaryLabelStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetBoundaryLabelStyle", GetBoundaryLabelStyle13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetGapLabelStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         object __RetVal = CallNative(Reference, "SetGapLabelStyle", SetGapLabelStyle14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetGapLabelStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetGapLabelStyle", GetGapLabelStyle15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetLabelExtendedBackground(GridType eType, ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
      {
         // Indices 0 to 4 hold eType, left, top, right and bottom, in the order
         // SetLabelExtendedBackground16 lists their types.
         object[] __Args = new object[] { eType, left, top, right, bottom };
         CallNative(Reference, "SetLabelExtendedBackground", SetLabelExtendedBackground16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Only indices 1 to 4 are read back, because eType is passed by value. For example, if
         // CallNative leaves index 3 untouched, right comes back as the value the caller passed.
         // Each element is cast back to CQuantity.
         left = (CQuantity)__Args[1]; top = (CQuantity)__Args[2]; right = (CQuantity)__Args[3]; bottom = (CQuantity)__Args[4];
      }

      public virtual unsafe void GetLabelExtendedBackground(GridType eType, ref CQuantity left, ref CQuantity top, ref CQuantity right, ref CQuantity bottom)
      {
         // The getter builds the same five-element array as the setter, so the caller's current
         // quantities go in before the call.
         object[] __Args = new object[] { eType, left, top, right, bottom };
         CallNative(Reference, "GetLabelExtendedBackground", GetLabelExtendedBackground17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // After the call, indices 1 to 4 overwrite left, top, right and bottom. This void getter
         // has no other way to hand back its four results.
         left = (CQuantity)__Args[1]; top = (CQuantity)__Args[2]; right = (CQuantity)__Args[3]; bottom = (CQuantity)__Args[4];
      }

      public virtual unsafe void SetLabelOffsetToTicks(GridType eType, ref CQuantity offset)
      {
         object[] __Args = new object[] { eType, offset };
         CallNative(Reference, "SetLabelOffsetToTicks", SetLabelOffsetToTicks18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Index 1 holds the offset and is written back to the caller, so any value CallNative
         // leaves there replaces the argument.
         offset = (CQuantity)__Args[1];
      }

      public virtual unsafe CQuantity GetLabelOffsetToTicks(GridType eType)
      {
         object[] __Args = new object[] { eType };
         object __RetVal = CallNative(Reference, "GetLabelOffsetToTicks", GetLabelOffsetToTicks19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
         // The getter returns its quantity directly, whereas the setter takes it by ref.
         return (CQuantity)__RetVal;
      }

      public virtual unsafe bool SetLabelFormatter(GridType eType, string pFormatterId)
      {
         object[] __Args = new object[] { eType, pFormatterId };
         object __RetVal = CallNative(Reference, "SetLabelFormatter", SetLabelFormatter20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetLabelFormatter(GridType eType)
      {
         object[] __Args = new object[] { eType };
         object __RetVal = CallNative(Reference, "GetLabelFormatter", GetLabelFormatter21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetLabelResolution(double dLabelResolution)
      {
         object[] __Args = new object[] { dLabelResolution };
         // dLabelResolution is boxed as a double, matching the single double entry. Nothing is
         // read back.
         CallNative(Reference, "SetLabelResolution", SetLabelResolution22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe double GetLabelResolution()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetLabelResolution", GetLabelResolution23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
         // Unboxing to double needs a boxed double. A boxed float or int would throw
         // InvalidCastException.
         return (double)__RetVal;
      }

      public virtual unsafe void SetAlignmentReference(GridType eType, AlignmentReference eAlignmentReference)
      {
         object[] __Args = new object[] { eType, eAlignmentReference };
         // The selector goes first and AlignmentReference second, as the signature lists them. The
         // void result is discarded.
         CallNative(Reference, "SetAlignmentReference", SetAlignmentReference24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe AlignmentReference GetAlignmentReference(GridType eType)
      {
         object[] __Args = new object[] { eType };
         // The native return text is the fully qualified nested enumeration name, the same one
         // SetAlignmentReference24 records.
         object __RetVal = CallNative(Reference, "GetAlignmentReference", GetAlignmentReference25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AlignmentReference), "CalteVik::IAxisLabel::AlignmentReference", __Args);
         return (AlignmentReference)__RetVal;
      }

      public virtual unsafe void SetDecimalAlignment(bool bDecimalAlignment)
      {
         object[] __Args = new object[] { bDecimalAlignment };
         // The flag is the only element, and nothing is read back.
         CallNative(Reference, "SetDecimalAlignment", SetDecimalAlignment26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetDecimalAlignment()
      {
         object[] __Args = new object[] { };
         // The decimal-alignment flag is unboxed from CallNative's result, with the same bool
         // requirement as the other getters.
         object __RetVal = CallNative(Reference, "GetDecimalAlignment", GetDecimalAlignment27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetForceSign(bool bForceSign)
      {
         object[] __Args = new object[] { bForceSign };
         CallNative(Reference, "SetForceSign", SetForceSign28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetForceSign()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetForceSign", GetForceSign29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetExponentSubst(ExponentSubst eExponentSubst)
      {
         object[] __Args = new object[] { eExponentSubst };
         // The one value is passed, and CallNative's result is ignored.
         CallNative(Reference, "SetExponentSubst", SetExponentSubst30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe ExponentSubst GetExponentSubst()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetExponentSubst", GetExponentSubst31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(ExponentSubst), "CalteVik::IAxisLabel::ExponentSubst", __Args);
         return (ExponentSubst)__RetVal;
      }

      public virtual unsafe void SetHideGridLinesWithoutLabels(bool bHide)
      {
         object[] __Args = new object[] { bHide };
         // Each hide setting is sent alone with no selector. The tick variant below works the same
         // way.
         CallNative(Reference, "SetHideGridLinesWithoutLabels", SetHideGridLinesWithoutLabels32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetHideGridLinesWithoutLabels()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetHideGridLinesWithoutLabels", GetHideGridLinesWithoutLabels33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetHideTickLinesWithoutLabels(bool bHide)
      {
         object[] __Args = new object[] { bHide };
         CallNative(Reference, "SetHideTickLinesWithoutLabels", SetHideTickLinesWithoutLabels34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetHideTickLinesWithoutLabels()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetHideTickLinesWithoutLabels", GetHideTickLinesWithoutLabels35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool SetTickLineStyle(GridType eType, string pStyleId)
      {
         object[] __Args = new object[] { eType, pStyleId };
         // Returns the bool that CallNative yields, unboxed.
         object __RetVal = CallNative(Reference, "SetTickLineStyle", SetTickLineStyle36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetTickLineStyle(GridType eType)
      {
         object[] __Args = new object[] { eType };
         object __RetVal = CallNative(Reference, "GetTickLineStyle", GetTickLineStyle37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetTickLineSize(GridType eType, ref CQuantity tickLineSize)
      {
         object[] __Args = new object[] { eType, tickLineSize };
         // Index 1 is the tick size, following the selector at index 0.
         CallNative(Reference, "SetTickLineSize", SetTickLineSize38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Only tickLineSize is copied back. eType at index 0 is not.
         tickLineSize = (CQuantity)__Args[1];
      }

      public virtual unsafe CQuantity GetTickLineSize(GridType eType)
      {
         object[] __Args = new object[] { eType };
         // The getter returns the quantity directly instead of through a ref.
         object __RetVal = CallNative(Reference, "GetTickLineSize", GetTickLineSize39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
         return (CQuantity)__RetVal;
      }

      public virtual unsafe bool SetTickLinePos(GridType eType, TickLinePos eTickLinePos)
      {
         object[] __Args = new object[] { eType, eTickLinePos };
         // Unlike SetAlignmentReference, this setter returns a bool, so its CallNative result is
         // unboxed rather than discarded.
         object __RetVal = CallNative(Reference, "SetTickLinePos", SetTickLinePos40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe TickLinePos GetTickLinePos(GridType eType)
      {
         object[] __Args = new object[] { eType };
         // The cast expects a boxed TickLinePos.
         object __RetVal = CallNative(Reference, "GetTickLinePos", GetTickLinePos41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(TickLinePos), "CalteVik::IAxisLabel::TickLinePos", __Args);
         return (TickLinePos)__RetVal;
      }

      public virtual unsafe void SetTickLinesVisible(GridType eType, bool bVisible)
      {
         object[] __Args = new object[] { eType, bVisible };
         // The selector and the bool go in, and no result is read.
         CallNative(Reference, "SetTickLinesVisible", SetTickLinesVisible42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetTickLinesVisible(GridType eType)
      {
         object[] __Args = new object[] { eType };
         object __RetVal = CallNative(Reference, "GetTickLinesVisible", GetTickLinesVisible43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetBoundaryTickLinesVisible(bool bVisible)
      {
         object[] __Args = new object[] { bVisible };
         // The single bool is the only argument.
         CallNative(Reference, "SetBoundaryTickLinesVisible", SetBoundaryTickLinesVisible44_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetBoundaryTickLinesVisible()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetBoundaryTickLinesVisible", GetBoundaryTickLinesVisible45_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe bool SetAxisLineStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         // The style id is the only element, and the bool result is unboxed.
         object __RetVal = CallNative(Reference, "SetAxisLineStyle", SetAxisLineStyle46_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetAxisLineStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetAxisLineStyle", GetAxisLineStyle47_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetAxisRegionBackgroundStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         object __RetVal = CallNative(Reference, "SetAxisRegionBackgroundStyle", SetAxisRegionBackgroundStyle48_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetAxisRegionBackgroundStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetAxisRegionBackgroundStyle", GetAxisRegionBackgroundStyle49_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetAxisPos(AxisPos Arg1)
      {
         object[] __Args = new object[] { Arg1 };
         // Arg1 goes in as the only element, and nothing is read back.
         CallNative(Reference, "SetAxisPos", SetAxisPos50_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe AxisPos GetAxisPos()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed AxisPos.
         object __RetVal = CallNative(Reference, "GetAxisPos", GetAxisPos51_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(AxisPos), "CalteVik::IAxisLabel::AxisPos", __Args);
         return (AxisPos)__RetVal;
      }

      public virtual unsafe void SetAxisLabelPosition(double Arg1)
      {
         object[] __Args = new object[] { Arg1 };
         // Arg1 is boxed as a double to match SetAxisLabelPosition52.
         CallNative(Reference, "SetAxisLabelPosition", SetAxisLabelPosition52_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe double GetAxisLabelPosition()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetAxisLabelPosition", GetAxisLabelPosition53_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(double), "double", __Args);
         // Unboxing needs a boxed double from CallNative.
         return (double)__RetVal;
      }

      public virtual unsafe bool SetGapTickLineStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         object __RetVal = CallNative(Reference, "SetGapTickLineStyle", SetGapTickLineStyle54_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetGapTickLineStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetGapTickLineStyle", GetGapTickLineStyle55_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetGapTickLineSize(ref CQuantity gapTickLineSize)
      {
         // gapTickLineSize is the only element, at index 0.
         object[] __Args = new object[] { gapTickLineSize };
         CallNative(Reference, "SetGapTickLineSize", SetGapTickLineSize56_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Index 0 is read back, so any CQuantity CallNative leaves there replaces the caller's
         // value.
         gapTickLineSize = (CQuantity)__Args[0];
      }

      public virtual unsafe CQuantity GetGapTickLineSize()
      {
         object[] __Args = new object[] { };
         // The gap tick size is returned directly.
         object __RetVal = CallNative(Reference, "GetGapTickLineSize", GetGapTickLineSize57_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
         return (CQuantity)__RetVal;
      }

      public virtual unsafe void SetLabelsVisible(GridType eType, bool bVisible)
      {
         // The selector goes at index 0 and the visibility flag at index 1.
         object[] __Args = new object[] { eType, bVisible };
         CallNative(Reference, "SetLabelsVisible", SetLabelsVisible58_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetLabelsVisible(GridType eType)
      {
         object[] __Args = new object[] { eType };
         // The per-grid visibility is unboxed from the result.
         object __RetVal = CallNative(Reference, "GetLabelsVisible", GetLabelsVisible59_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetBoundaryLabelsVisible(bool bVisible)
      {
         object[] __Args = new object[] { bVisible };
         // The boundary flag is sent alone.
         CallNative(Reference, "SetBoundaryLabelsVisible", SetBoundaryLabelsVisible60_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetBoundaryLabelsVisible()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetBoundaryLabelsVisible", GetBoundaryLabelsVisible61_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetPerDivisionLabelVisible(bool bVisible)
      {
         object[] __Args = new object[] { bVisible };
         // A single bool, and nothing is read back.
         CallNative(Reference, "SetPerDivisionLabelVisible", SetPerDivisionLabelVisible62_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetPerDivisionLabelVisible()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetPerDivisionLabelVisible", GetPerDivisionLabelVisible63_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetAllowLabelsOnBoundary(bool bAllowLabelsOnBoundary)
      {
         object[] __Args = new object[] { bAllowLabelsOnBoundary };
         // A single bool, and nothing is read back.
         CallNative(Reference, "SetAllowLabelsOnBoundary", SetAllowLabelsOnBoundary64_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetAllowLabelsOnBoundary()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetAllowLabelsOnBoundary", GetAllowLabelsOnBoundary65_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetZoomUpperText(ref string zoomUpperText)
      {
         // zoomUpperText is the only element, at index 0.
         object[] __Args = new object[] { zoomUpperText };
         CallNative(Reference, "SetZoomUpperText", SetZoomUpperText66_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Index 0 is read back. If CallNative stored a different string there, the caller's
         // variable is replaced. Otherwise the same string comes back.
         zoomUpperText = (string)__Args[0];
      }

      public virtual unsafe string GetZoomUpperText()
      {
         object[] __Args = new object[] { };
         // A null result stays null through the string cast.
         object __RetVal = CallNative(Reference, "GetZoomUpperText", GetZoomUpperText67_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetZoomLowerText(ref string zoomLowerText)
      {
         object[] __Args = new object[] { zoomLowerText };
         CallNative(Reference, "SetZoomLowerText", SetZoomLowerText68_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // The same read-back from index 0 as SetZoomUpperText.
         zoomLowerText = (string)__Args[0];
      }

      public virtual unsafe string GetZoomLowerText()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetZoomLowerText", GetZoomLowerText69_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetZoomstateLabelFont(string pFontId)
      {
         object[] __Args = new object[] { pFontId };
         // The font id is the only element, and the bool result is unboxed.
         object __RetVal = CallNative(Reference, "SetZoomstateLabelFont", SetZoomstateLabelFont70_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetZoomstateLabelFont()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetZoomstateLabelFont", GetZoomstateLabelFont71_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetZoomstateLabelStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         object __RetVal = CallNative(Reference, "SetZoomstateLabelStyle", SetZoomstateLabelStyle72_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetZoomstateLabelStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetZoomstateLabelStyle", GetZoomstateLabelStyle73_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetUnitLabelVisible(bool bVisible)
      {
         object[] __Args = new object[] { bVisible };
         // A single bool, and nothing is read back.
         CallNative(Reference, "SetUnitLabelVisible", SetUnitLabelVisible74_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe bool GetUnitLabelVisible()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetUnitLabelVisible", GetUnitLabelVisible75_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe void SetUnitLabelText(ref string unitLabelText)
      {
         object[] __Args = new object[] { unitLabelText };
         CallNative(Reference, "SetUnitLabelText", SetUnitLabelText76_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // unitLabelText is read back from index 0, like the zoom texts.
         unitLabelText = (string)__Args[0];
      }

      public virtual unsafe string GetUnitLabelText()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetUnitLabelText", GetUnitLabelText77_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void SetUnitLabelPosition(UnitLabelPosition eUnitLabelPosition)
      {
         // The position value is the only element.
         object[] __Args = new object[] { eUnitLabelPosition };
         CallNative(Reference, "SetUnitLabelPosition", SetUnitLabelPosition78_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe UnitLabelPosition GetUnitLabelPosition()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed UnitLabelPosition.
         object __RetVal = CallNative(Reference, "GetUnitLabelPosition", GetUnitLabelPosition79_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UnitLabelPosition), "CalteVik::IAxisLabel::UnitLabelPosition", __Args);
         return (UnitLabelPosition)__RetVal;
      }

      public virtual unsafe void SetUnitLabelXOffset(ref CQuantity xOffset)
      {
         object[] __Args = new object[] { xOffset };
         CallNative(Reference, "SetUnitLabelXOffset", SetUnitLabelXOffset80_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // xOffset is read back from index 0 after the call.
         xOffset = (CQuantity)__Args[0];
      }

      public virtual unsafe CQuantity GetUnitLabelXOffset()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetUnitLabelXOffset", GetUnitLabelXOffset81_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
         return (CQuantity)__RetVal;
      }

      public virtual unsafe void SetUnitLabelYOffset(ref CQuantity yOffset)
      {
         object[] __Args = new object[] { yOffset };
         CallNative(Reference, "SetUnitLabelYOffset", SetUnitLabelYOffset82_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // yOffset is read back from index 0, as in the X offset setter.
         yOffset = (CQuantity)__Args[0];
      }

      public virtual unsafe CQuantity GetUnitLabelYOffset()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetUnitLabelYOffset", GetUnitLabelYOffset83_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(CQuantity), "CalteVik::CQuantity", __Args);
         return (CQuantity)__RetVal;
      }

      public virtual unsafe void SetUnitLabelHAlign(UnitLabelAlignmentHorizontal eUnitLabelHAlign)
      {
         object[] __Args = new object[] { eUnitLabelHAlign };
         // The horizontal alignment value is the only element.
         CallNative(Reference, "SetUnitLabelHAlign", SetUnitLabelHAlign84_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe UnitLabelAlignmentHorizontal GetUnitLabelHAlign()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed UnitLabelAlignmentHorizontal.
         object __RetVal = CallNative(Reference, "GetUnitLabelHAlign", GetUnitLabelHAlign85_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UnitLabelAlignmentHorizontal), "CalteVik::IAxisLabel::UnitLabelAlignmentHorizontal", __Args);
         return (UnitLabelAlignmentHorizontal)__RetVal;
      }

      public virtual unsafe void SetUnitLabelVAlign(UnitLabelAlignmentVertical eUnitLabelVAlign)
      {
         object[] __Args = new object[] { eUnitLabelVAlign };
         // The vertical alignment value is the only element.
         CallNative(Reference, "SetUnitLabelVAlign", SetUnitLabelVAlign86_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe UnitLabelAlignmentVertical GetUnitLabelVAlign()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed UnitLabelAlignmentVertical.
         object __RetVal = CallNative(Reference, "GetUnitLabelVAlign", GetUnitLabelVAlign87_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UnitLabelAlignmentVertical), "CalteVik::IAxisLabel::UnitLabelAlignmentVertical", __Args);
         return (UnitLabelAlignmentVertical)__RetVal;
      }

      public virtual unsafe void SetUnitLabelOrientation(UnitLabelOrientation eUnitLabelOrientation)
      {
         object[] __Args = new object[] { eUnitLabelOrientation };
         // The orientation value is the only element.
         CallNative(Reference, "SetUnitLabelOrientation", SetUnitLabelOrientation88_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe UnitLabelOrientation GetUnitLabelOrientation()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed UnitLabelOrientation.
         object __RetVal = CallNative(Reference, "GetUnitLabelOrientation", GetUnitLabelOrientation89_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UnitLabelOrientation), "CalteVik::IAxisLabel::UnitLabelOrientation", __Args);
         return (UnitLabelOrientation)__RetVal;
      }

      public virtual unsafe void SetUnitLabelOutsideBehaviour(UnitLabelOutsideBehaviour eUnitLabelOutsideBehaviour)
      {
         object[] __Args = new object[] { eUnitLabelOutsideBehaviour };
         // The outside-behaviour value is the only element.
         CallNative(Reference, "SetUnitLabelOutsideBehaviour", SetUnitLabelOutsideBehaviour90_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
      }

      public virtual unsafe UnitLabelOutsideBehaviour GetUnitLabelOutsideBehaviour()
      {
         object[] __Args = new object[] { };
         // The cast expects a boxed UnitLabelOutsideBehaviour.
         object __RetVal = CallNative(Reference, "GetUnitLabelOutsideBehaviour", GetUnitLabelOutsideBehaviour91_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(UnitLabelOutsideBehaviour), "CalteVik::IAxisLabel::UnitLabelOutsideBehaviour", __Args);
         return (UnitLabelOutsideBehaviour)__RetVal;
      }

      public virtual unsafe bool SetUnitLabelFont(string pFontId)
      {
         object[] __Args = new object[] { pFontId };
         // The font id goes in, and the bool comes out by unboxing.
         object __RetVal = CallNative(Reference, "SetUnitLabelFont", SetUnitLabelFont92_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetUnitLabelFont()
      {
         object[] __Args = new object[] { };
         // The font id returns as char* text cast to string.
         object __RetVal = CallNative(Reference, "GetUnitLabelFont", GetUnitLabelFont93_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe bool SetUnitLabelStyle(string pStyleId)
      {
         object[] __Args = new object[] { pStyleId };
         // The style id goes in, and the bool comes out by unboxing.
         object __RetVal = CallNative(Reference, "SetUnitLabelStyle", SetUnitLabelStyle94_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
         return (bool)__RetVal;
      }

      public virtual unsafe string GetUnitLabelStyle()
      {
         object[] __Args = new object[] { };
         object __RetVal = CallNative(Reference, "GetUnitLabelStyle", GetUnitLabelStyle95_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(string), "char*", __Args);
         return (string)__RetVal;
      }

      public virtual unsafe void GetUnitLabelContentSize(ref int iWidth, ref int iHeight)
      {
         // iWidth at index 0 and iHeight at index 1 go in holding the caller's current values.
         object[] __Args = new object[] { iWidth, iHeight };
         CallNative(Reference, "GetUnitLabelContentSize", GetUnitLabelContentSize96_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Both are unboxed back, so each element must then hold a boxed int. For example, with 0
         // and 0 passed in and neither element replaced, the caller gets 0 and 0.
         iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
      }

      public virtual unsafe void GetUnitLabelExtendedContentSize(ref int iWidth, ref int iHeight, UnitLabelPosition eQuadrant)
      {
         // eQuadrant goes at index 2, after the two sizes, matching the signature order.
         object[] __Args = new object[] { iWidth, iHeight, eQuadrant };
         CallNative(Reference, "GetUnitLabelExtendedContentSize", GetUnitLabelExtendedContentSize97_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
         // Only indices 0 and 1 are read back. eQuadrant is passed by value and is not returned.
         iWidth = (int)__Args[0]; iHeight = (int)__Args[1];
      }
   } // CIAxisLabel
}
