using System;
using System.Collections.Generic;

namespace DordeNia
{
	/// <summary>
	/// Wraps a native 2D painter pointer. Each private *_Signature method lists the native
	/// parameter type names of one call, in declaration order. The numeric suffix tells overloads
	/// apart.
	/// </summary>
	public class CI2DPainter : CWrapperHelper, I2DPainter
	{
		/// <summary>
		/// Raw native pointer. It stays null until a constructor or SetIFReference sets it, so
		/// callers must check for null before dereferencing.
		/// </summary>
		public unsafe CalteVik.I2DPainter* Reference;

		/// <summary>
		/// Creates an unbound wrapper with no native painter. SetIFReference must run before any
		/// native call.
		/// </summary>
		unsafe public CI2DPainter()
		:base()
		{
			try
			{
				Reference = null;
			}
			catch (Exception e)
			{
				// Releases what the base class set up before the exception propagates, because the
				// caller never receives the half-built object.
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Stores the address carried by the IntPtr exactly as given, without copying the native
		/// object. That object must outlive this wrapper.
		/// </summary>
		unsafe public CI2DPainter(IntPtr Arg)
		:base()
		{
			try
			{
				Reference = (CalteVik.I2DPainter*) (Arg.ToPointer());
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Keeps the caller's pointer as is. Both sides then refer to the same native painter.
		/// </summary>
		unsafe public CI2DPainter(CalteVik.I2DPainter* Arg)
		:base()
		{
			try
			{
				Reference = Arg;
			}
			catch (Exception e)
			{
				base.Dispose(true);
				throw;
			}
		}

		/// <summary>
		/// Rebinds the wrapper to another native painter. The previous pointer is overwritten and
		/// nothing is released here.
		/// </summary>
		unsafe public void SetIFReference(CalteVik.I2DPainter* Arg)
		{
			Reference = Arg;
		}

		private List<String> DrawPolyline0_Signature()
		{
			// Entries are matched text for text, so spacing such as "> >" and full std::allocator
			// spellings must stay exactly as written.
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::LineJoinStyle");
			return Typelist;
		}

		private List<String> DrawLine1_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CLine<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawLines2_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawPoint3_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawPoints4_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawRect5_Signature()
		{
			// The two IStyleResource* entries are separate parameters. Keep both, because the
			// count is part of the match.
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawRectInside6_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawRectInverted7_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Two CRect<float> entries come before three style resources. Reordering them would
			// match a different native signature.
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawEllipse8_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawArc9_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			// The two floats sit between the rect and the style resources, matching the native
			// parameter order.
			Typelist.Add("float");
			Typelist.Add("float");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			// The trailing entry is a pointer to CRect<float>, unlike the by-value CRect<float> at
			// the front. The star must stay.
			Typelist.Add("CalteVik::CRect<float>*");
			return Typelist;
		}

		private List<String> DrawArcSegment10_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("float");
			Typelist.Add("float");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> DrawPolygon11_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::PolygonMode");
			return Typelist;
		}

		private List<String> DrawText12_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> DrawTexts13_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Nested template names are spelled out in full, allocators included, because the
			// strings are compared as written.
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> DrawTextWithOffsets14_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Overload 14 differs from 15 only by the second IStyleResource* entry. Removing it
			// would make the two lists identical.
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
			return Typelist;
		}

		private List<String> DrawTextWithOffsets15_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
			return Typelist;
		}

		private List<String> DrawTextsWithOffsets16_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Overload 16 differs from 17 only by the second IStyleResource* entry. Keep the
			// suffixes in step with the native overload order.
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			Typelist.Add("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
			return Typelist;
		}

		private List<String> DrawTextsWithOffsets17_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			Typelist.Add("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextOrientation");
			return Typelist;
		}

		private List<String> DrawTextInParallelogram18_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		private List<String> GetTextExtent19_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// CSize<float> is listed before the string, so the order follows the native
			// declaration rather than input-first grouping.
			Typelist.Add("CalteVik::CSize<float>");
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::IFontResource*");
			return Typelist;
		}

		private List<String> GetTextExtents20_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >");
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("CalteVik::IFontResource*");
			return Typelist;
		}

		private List<String> GetTextFullExtent21_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CSize<float>");
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("float");
			Typelist.Add("float");
			return Typelist;
		}

		private List<String> GetTextFullExtents22_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >");
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("CalteVik::IFontResource*");
			// Two float vectors follow the font here, where overload 21 has two plain floats.
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("std::vector<float,std::allocator<float> >");
			return Typelist;
		}

		private List<String> DrawSymbol23_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CPoint<float>");
			Typelist.Add("CalteVik::ISymbolResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			// This call takes a double, while the coordinates elsewhere are float. Keep the exact
			// native type name.
			Typelist.Add("double");
			return Typelist;
		}

		private List<String> DrawSymbols24_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::ISymbolResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("double");
			return Typelist;
		}

		private List<String> GetSymbolExtent25_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Four separate floats, not a vector or rect. The count matters for matching.
			Typelist.Add("float");
			Typelist.Add("float");
			Typelist.Add("float");
			Typelist.Add("float");
			Typelist.Add("CalteVik::ISymbolResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("double");
			return Typelist;
		}

		private List<String> GetBoundingRect26_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> GetBoundingRects27_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			Typelist.Add("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >");
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			Typelist.Add("bool");
			Typelist.Add("bool");
			return Typelist;
		}

		private List<String> DrawImage28_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::CImageSettings");
			Typelist.Add("bool");
			Typelist.Add("CalteVik::I2DRenderEngine::ImageSourceFormat");
			Typelist.Add("int");
			Typelist.Add("int");
			// The image data is passed as CMemoryPointer<char>, listed last after the two ints.
			Typelist.Add("CalteVik::CMemoryPointer<char>");
			return Typelist;
		}

		private List<String> SetClipRect29_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::I2DRenderEngine::ClippingOperation");
			return Typelist;
		}

		private List<String> SetClipInversRectZones30_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >");
			return Typelist;
		}

		private List<String> SetClipEllipse31_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::I2DRenderEngine::ClippingOperation");
			return Typelist;
		}

		/// <summary>
		/// An empty list stands for a native call that takes no parameters. It is still a distinct
		/// signature.
		/// </summary>
		private List<String> ClearClipRegion32_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> ClearClipInversRectZones33_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SaveState34_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> RestoreState35_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> SetTransform36_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("std::vector<float,std::allocator<float> >");
			return Typelist;
		}

		private List<String> ResetTransform37_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> Blit38_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IChartDisplaySurface*");
			Typelist.Add("CalteVik::CRect<float>");
			return Typelist;
		}

		private List<String> GetMaxImageDataSize39_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("int");
			Typelist.Add("int");
			return Typelist;
		}

		private List<String> CanHandleIndexedImageData40_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> CanHandleFloatIndexedImageData41_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> IsVectorGraphic42_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

		private List<String> CanBitmapExport43_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			return Typelist;
		}

	}
}
