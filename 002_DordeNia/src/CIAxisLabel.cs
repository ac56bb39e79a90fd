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
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetGapLabelFont8_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetGapLabelFont9_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelStyle10_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelStyle11_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryLabelStyle12_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("CalteVik::CQuantity");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelOffsetToTicks19_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelFormatter20_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetLabelFormatter21_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         return Signature;
      }

      private System.Collections.Generic.List<string> SetForceSign28_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         Signature.Add ("char*");
         return Signature;
      }

      private System.Collections.Generic.List<string> GetTickLineStyle37_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         Signature.Add ("CalteVik::ICoreTypes::GridType");
         return Signature;
      }

      private System.Collections.Generic.List<string> SetBoundaryTickLinesVisible44_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
         return Signature;
      }

      private System.Collections.Generic.List<string> SetAxisLabelPosition52_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         return Signature;
      }

      private System.Collections.Generic.List<string> SetLabelsVisible58_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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
         return Signature;
      }

      private System.Collections.Generic.List<string> SetZoomLowerText68_Signature()
      {
         System.Collections.Generic.List<string> Signature = new System.Collections.Generic.List<string>();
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

   } // CIAxisLabel
}
