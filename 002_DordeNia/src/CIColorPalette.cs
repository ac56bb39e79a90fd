using System;
using System.Collections.Generic;

namespace DordeNia
{
   /// <summary>
   /// Wraps a native IColorPalette interface pointer. The constructors store the pointer as given,
   /// with no CopyObject call, so the native palette must outlive this wrapper.
   /// </summary>
   public class CIColorPalette : CWrapperHelper,IColorPalette
   {
      public unsafe CalteVik.IColorPalette* Reference;

      /// <summary>
      /// Reference stays null until SetIFReference supplies a pointer.
      /// </summary>
      public unsafe CIColorPalette()
      {
         try
         {
            Reference=null;
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      public unsafe CIColorPalette(IntPtr Arg)
      {
         try
         {
            // The IntPtr is cast directly. A zero IntPtr gives a null Reference.
            Reference=(CalteVik.IColorPalette*)Arg.ToPointer();
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      public unsafe CIColorPalette(CalteVik.IColorPalette* Arg)
      {
         try
         {
            Reference=Arg;
         }
         catch
         {
            this.Dispose(true);
            throw;
         }
      }

      /// <summary>
      /// Only overwrites the pointer. The one it replaces is not released here.
      /// </summary>
      public unsafe void SetIFReference(CalteVik.IColorPalette* Arg)
      {
         this.Reference=Arg;
      }
      private List<String> BaseObject0_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetColorIndices1_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      private List<String> GetColorIndices2_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      /// <summary>
      /// SetColors3 takes a vector of CColor and SetColors4 a vector of unsigned int. The suffix
      /// keeps the two overloads apart, as it does for GetColors5/6, SetInvalidColor17/18 and
      /// GetInvalidColor19/20.
      /// </summary>
      private List<String> SetColors3_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >");
         return method;
      }

      private List<String> SetColors4_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      private List<String> GetColors5_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >");
         return method;
      }

      private List<String> GetColors6_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<unsigned int,std::allocator<unsigned int> >");
         return method;
      }

      private List<String> SetPhysicalValues7_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<double,std::allocator<double> >");
         return method;
      }

      /// <summary>
      /// Getters list parameters too when the native operation declares them, as this vector of
      /// double shows.
      /// </summary>
      private List<String> GetPhysicalValues8_Signature()
      {
         List<String> method=new List<String>();
         method.Add("std::vector<double,std::allocator<double> >");
         return method;
      }

      private List<String> SetIntervalPositionOfValues9_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::IntervalPositionOfValues");
         return method;
      }

      private List<String> GetIntervalPositionOfValues10_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// Two doubles, in native order. GetPhysicalBoundaryValues12 lists the same pair.
      /// </summary>
      private List<String> SetPhysicalBoundaryValues11_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      private List<String> GetPhysicalBoundaryValues12_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      private List<String> SetPhysicalScaleType13_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::PhysicalScaleType");
         return method;
      }

      private List<String> GetPhysicalScaleType14_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetOutOfPhysicalRangeBehavior15_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::OutOfPhysicalRangeBehavior");
         return method;
      }

      private List<String> GetOutOfPhysicalRangeBehavior16_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetInvalidColor17_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> SetInvalidColor18_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      private List<String> GetInvalidColor19_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::CColor");
         return method;
      }

      private List<String> GetInvalidColor20_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetInterpolationGranularity21_Signature()
      {
         List<String> method=new List<String>();
         method.Add("int");
         return method;
      }

      private List<String> GetInterpolationGranularity22_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> SetInterpolationColorSpace23_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::IColorPalette::InterpolationColorSpace");
         return method;
      }

      private List<String> GetInterpolationColorSpace24_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> GetColorAsInt25_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// An unsigned int followed by four unsigned chars. GetColor27 shares the name but takes only
      /// the unsigned int, so the suffix tells them apart.
      /// </summary>
      private List<String> GetColor26_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         method.Add("unsigned char");
         return method;
      }

      private List<String> GetColor27_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      private List<String> GetPhysicalValue28_Signature()
      {
         List<String> method=new List<String>();
         method.Add("unsigned int");
         return method;
      }

      private List<String> GetColorIndexFromPhysValue29_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         return method;
      }

      private List<String> GetColorAsIntFromPhysValue30_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         return method;
      }

      private List<String> GetPhysicalLinearCoefficients31_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      private List<String> GetPhysicalLinearCoefficientsForced32_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         return method;
      }

      /// <summary>
      /// Two doubles followed by two unsigned ints. Keep this order, since it follows the native
      /// declaration.
      /// </summary>
      private List<String> GetEffectivePhysicalBoundaryValues33_Signature()
      {
         List<String> method=new List<String>();
         method.Add("double");
         method.Add("double");
         method.Add("unsigned int");
         method.Add("unsigned int");
         return method;
      }

      /// <summary>
      /// The first parameter is an enum from ICoreTypes, not from IColorPalette. It is followed by
      /// a vector of double and two doubles.
      /// </summary>
      private List<String> GetConvertedPhysicalColorPalette34_Signature()
      {
         List<String> method=new List<String>();
         method.Add("CalteVik::ICoreTypes::ScaleType");
         method.Add("std::vector<double,std::allocator<double> >");
         method.Add("double");
         method.Add("double");
         return method;
      }

      private List<String> GetSemiTransparency35_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      private List<String> GetTransparency36_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }

      /// <summary>
      /// An empty list, like the transparency getters above.
      /// </summary>
      private List<String> GetColorPaletteChangeCounter37_Signature()
      {
         List<String> method=new List<String>();
         return method;
      }
   }
}
