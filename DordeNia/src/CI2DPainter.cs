/*
 * Exposes a native 2D painter through managed methods that all follow one path. Each public method
 * packs its arguments into an object array in signature order. It then hands CallNative the bound
 * pointer, the native method name, the matching *_Signature list, its own MethodInfo, the managed
 * and native return types and the array. After the call it copies selected array entries back into
 * its ref parameters. The signature list picks between overloads that share a native name, so a
 * wrapper must call the list with the right suffix. Reference is the only state, and every call
 * reads it as it stands at that moment.
 */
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
				// A bare throw rethrows the same exception object with its original stack trace,
				// so the caller of new sees where the failure arose rather than this catch block.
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
				// ToPointer returns void*, and the cast reinterprets it with no check. An
				// IntPtr.Zero argument therefore leaves Reference null, the same state the
				// parameterless constructor produces.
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
				// A null Arg is accepted as is and leaves the wrapper unbound, like the
				// parameterless constructor.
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
			// Each wrapper passes Reference by value to CallNative, so rebinding affects only
			// calls made afterwards, not a call already in progress.
			Reference = Arg;
		}

		/// <summary>
		/// Every *_Signature method builds a new list on each call, so a caller may change the
		/// returned list without affecting later calls. DrawPolyline's three managed arguments line
		/// up with these three entries by position: vertices at 0, the style at 1, the join style
		/// at 2.
		/// </summary>
		private List<String> DrawPolyline0_Signature()
		{
			// Entries are matched text for text, so spacing such as "> >" and full std::allocator
			// spellings must stay exactly as written.
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// DrawPolyline passes its List<float> in this std::vector<float> slot, and DrawLines,
			// DrawPoints, DrawPolygon, DrawSymbols and SetTransform pair the same vector text with
			// a List<float> too.
			Typelist.Add("std::vector<float,std::allocator<float> >");
			Typelist.Add("CalteVik::IStyleResource*");
			// The enum is spelled with its enclosing I2DRenderEngine scope. The managed
			// LineJoinStyle argument sits at the matching array index, 2.
			Typelist.Add("CalteVik::I2DRenderEngine::LineJoinStyle");
			return Typelist;
		}

		private List<String> DrawLine1_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// The native CLine<float> corresponds to the managed CLine_float that DrawLine places
			// at index 0.
			Typelist.Add("CalteVik::CLine<float>");
			Typelist.Add("CalteVik::IStyleResource*");
			return Typelist;
		}

		/// <summary>
		/// This list is identical to DrawPoints4_Signature, so among the values that describe the
		/// two calls, the method name string is what separates DrawLines from DrawPoints.
		/// </summary>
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
			// The native CPoint<float> corresponds to the managed CPoint_float that DrawPoint
			// places at index 0.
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
			// DrawRect, DrawRectInside and DrawEllipse use lists with the same text: one rect,
			// then the border style and the fill style in that order.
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
			// DrawArcSegment puts two rects first, then the two angles. It has no trailing
			// CRect<float>* entry, so its list has six entries against DrawArc's seven.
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
			// PolygonMode is the fourth and last entry. DrawPolygon passes it by value, so it is
			// never read back after the call.
			Typelist.Add("CalteVik::I2DRenderEngine::PolygonMode");
			return Typelist;
		}

		private List<String> DrawText12_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Managed string arguments fill this slot, which spells out the full wide-string
			// instantiation with its traits and allocator.
			Typelist.Add("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >");
			Typelist.Add("CalteVik::CRect<float>");
			Typelist.Add("CalteVik::IFontResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("CalteVik::I2DRenderEngine::RenderTextAlignment");
			// The two bool entries take bWrap and then bClip. Both are bool, so swapping the
			// managed arguments would swap their meaning without changing the list.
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
			// The rect collection is one entry, a std::vector of CRect<float>, paired with the
			// managed List<CRect_float> at index 1.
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
			// RenderTextOrientation is the final entry in both overloads 14 and 15, so the
			// orientation enum stays the last managed argument in both DrawTextWithOffsets
			// wrappers.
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
			// The DrawTextWithOffsets wrapper with a single pIStyleResource uses this list, and
			// the one with main and back styles uses overload 14.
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
			// The offsets collection is a vector of CPoint<float>, paired with the managed
			// List<CPoint_float> at index 2.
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
			// This is the single-style counterpart of overload 16, used by the
			// DrawTextsWithOffsets wrapper that takes one pIStyleResource.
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
			// The three separate CPoint<float> entries take TopLeft, TopRight and BottomLeft in
			// that order, and only their position tells them apart.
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
			// The two trailing floats take fLeftOffset and fRightOffset. The wrapper passes both
			// by ref and reads them back from indices 3 and 4.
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
			// The eight entries run point, symbol, border style, fill style, token string, font,
			// token style and the double. DrawSymbol's managed arguments follow the same order.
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
			// This list matches overload 23 except for the first entry, which is a float vector
			// instead of one CPoint<float>.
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
			// The symbol resource follows the four floats, so it sits at index 4 in the
			// GetSymbolExtent array.
			Typelist.Add("CalteVik::ISymbolResource*");
			Typelist.Add("CalteVik::IStyleResource*");
			Typelist.Add("double");
			return Typelist;
		}

		private List<String> GetBoundingRect26_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// The first CRect<float> receives boundingRect and the second receives rect. They are
			// told apart only by position around the string entry.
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
			// This is the vector form of overload 26: two CRect<float> vectors surround the
			// wide-string vector, followed by the same font, alignment and flag entries.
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
			// The two int entries take iWidth and then iHeight, both passed by value.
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
			// SetClipRect and SetClipEllipse use lists with the same text, so the method name
			// string distinguishes them.
			Typelist.Add("CalteVik::I2DRenderEngine::ClippingOperation");
			return Typelist;
		}

		private List<String> SetClipInversRectZones30_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			Typelist.Add("CalteVik::CRect<float>");
			// The second entry is a vector of CRect<float>, paired with the managed
			// List<CRect_float> rects.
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
			// ClearClipInversRectZones, SaveState, RestoreState, ResetTransform and the four
			// boolean queries below also use empty lists, each matched by an empty argument array
			// in its wrapper.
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
			// SetTransform's matrix travels as one flat float vector. The list does not fix how
			// many floats that vector holds.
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
			// The display surface is passed by pointer and sits between the destination rect and
			// the source rect, matching Blit's argument order.
			Typelist.Add("CalteVik::IChartDisplaySurface*");
			Typelist.Add("CalteVik::CRect<float>");
			return Typelist;
		}

		private List<String> GetMaxImageDataSize39_Signature()
		{
			List<String> Typelist = new System.Collections.Generic.List<String>();
			// Both ints are filled from GetMaxImageDataSize's ref arguments iMaxWidth and
			// iMaxHeight in that order.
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

		/// <summary>
		/// Calls the native DrawPolyline with a void return, then copies indices 0 and 1 back into
		/// the ref parameters. eJoinStyle is passed by value, so index 2 is never read back.
		/// </summary>
		public virtual unsafe void DrawPolyline(ref List<float> vertices, ref IStyleResource pIStyleResource, LineJoinStyle eJoinStyle)
		{
			object[] __Args = new object[] { vertices, pIStyleResource, eJoinStyle };
			// GetCurrentMethod gives CallNative this overload's own MethodInfo, which it receives
			// alongside the name string and the signature list.
			CallNative(Reference, "DrawPolyline", DrawPolyline0_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Each cast expects the array entry to keep its original type after the call. A
			// different type left there makes the cast throw InvalidCastException.
			vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
		}

		public virtual unsafe void DrawLine(ref CLine_float line, ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { line, pIStyleResource };
			CallNative(Reference, "DrawLine", DrawLine1_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Whatever CallNative leaves at index 0 replaces the caller's line, and whatever it
			// leaves at index 1 replaces the style resource.
			line = (CLine_float)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
		}

		public virtual unsafe void DrawLines(ref List<float> vertices, ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { vertices, pIStyleResource };
			// DrawLines takes the same path as DrawPoints. Only the method name and the signature
			// method differ.
			CallNative(Reference, "DrawLines", DrawLines2_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
		}

		public virtual unsafe void DrawPoint(ref CPoint_float point, ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { point, pIStyleResource };
			CallNative(Reference, "DrawPoint", DrawPoint3_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Both ref arguments are read back from indices 0 and 1.
			point = (CPoint_float)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
		}

		public virtual unsafe void DrawPoints(ref List<float> vertices, ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { vertices, pIStyleResource };
			CallNative(Reference, "DrawPoints", DrawPoints4_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			vertices = (List<float>)__Args[0]; pIStyleResource = (IStyleResource)__Args[1];
		}

		public virtual unsafe void DrawRect(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
		{
			object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle };
			CallNative(Reference, "DrawRect", DrawRect5_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// All three parameters are ref, so all three array entries are read back after the
			// call, in index order 0, 1 and 2.
			rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
		}

		public virtual unsafe void DrawRectInside(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
		{
			object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle };
			CallNative(Reference, "DrawRectInside", DrawRectInside6_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
		}

		public virtual unsafe void DrawRectInverted(ref CRect_float rOuterRect, ref CRect_float rInnerRect, ref IStyleResource pIOuterBorderStyle, ref IStyleResource pIInnerBorderStyle, ref IStyleResource pIFillStyle)
		{
			// The five ref parameters map to indices 0 to 4: outer rect, inner rect, outer border
			// style, inner border style, fill style. Swapping two rects or two styles in this
			// array would go unnoticed, because each pair has the same type.
			object[] __Args = new object[] { rOuterRect, rInnerRect, pIOuterBorderStyle, pIInnerBorderStyle, pIFillStyle };
			CallNative(Reference, "DrawRectInverted", DrawRectInverted7_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			rOuterRect = (CRect_float)__Args[0]; rInnerRect = (CRect_float)__Args[1]; pIOuterBorderStyle = (IStyleResource)__Args[2]; pIInnerBorderStyle = (IStyleResource)__Args[3]; pIFillStyle = (IStyleResource)__Args[4];
		}

		public virtual unsafe void DrawEllipse(ref CRect_float rect, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
		{
			object[] __Args = new object[] { rect, pIBorderStyle, pIFillStyle };
			CallNative(Reference, "DrawEllipse", DrawEllipse8_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
		}

		public virtual unsafe void DrawArc(ref CRect_float rect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref CRect_float pAdjustedRect)
		{
			// The index map is 0 rect, 1 startAngle, 2 spanAngle, 3 border style, 4 fill style and
			// 5 pAdjustedRect. The angles are passed by value, so the copy-back skips 1 and 2.
			object[] __Args = new object[] { rect, startAngle, spanAngle, pIBorderStyle, pIFillStyle, pAdjustedRect };
			CallNative(Reference, "DrawArc", DrawArc9_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The caller receives pAdjustedRect only through this read of index 5 after the call.
			rect = (CRect_float)__Args[0]; pIBorderStyle = (IStyleResource)__Args[3]; pIFillStyle = (IStyleResource)__Args[4]; pAdjustedRect = (CRect_float)__Args[5];
		}

		public virtual unsafe void DrawArcSegment(ref CRect_float innerRect, ref CRect_float outerRect, float startAngle, float spanAngle, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle)
		{
			object[] __Args = new object[] { innerRect, outerRect, startAngle, spanAngle, pIBorderStyle, pIFillStyle };
			CallNative(Reference, "DrawArcSegment", DrawArcSegment10_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The angles sit at indices 2 and 3, so the style resources are read back from 4 and
			// 5, not from 2 and 3 as in DrawRect.
			innerRect = (CRect_float)__Args[0]; outerRect = (CRect_float)__Args[1]; pIBorderStyle = (IStyleResource)__Args[4]; pIFillStyle = (IStyleResource)__Args[5];
		}

		public virtual unsafe void DrawPolygon(ref List<float> vertices, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, PolygonMode ePolygonMode)
		{
			object[] __Args = new object[] { vertices, pIBorderStyle, pIFillStyle, ePolygonMode };
			CallNative(Reference, "DrawPolygon", DrawPolygon11_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// ePolygonMode at index 3 is passed by value and is not read back.
			vertices = (List<float>)__Args[0]; pIBorderStyle = (IStyleResource)__Args[1]; pIFillStyle = (IStyleResource)__Args[2];
		}

		public virtual unsafe void DrawText(ref string text, ref CRect_float rect, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
		{
			object[] __Args = new object[] { text, rect, pIFontResource, pIStyleResource, eTextAlignment, bWrap, bClip };
			CallNative(Reference, "DrawText", DrawText12_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Indices 4 to 6 hold the alignment and the two flags. They are passed by value and
			// left unread after the call.
			text = (string)__Args[0]; rect = (CRect_float)__Args[1]; pIFontResource = (IFontResource)__Args[2]; pIStyleResource = (IStyleResource)__Args[3];
		}

		public virtual unsafe void DrawTexts(ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
		{
			object[] __Args = new object[] { texts, rects, pIFontResource, pIStyleResource, eTextAlignment, bWrap, bClip };
			CallNative(Reference, "DrawTexts", DrawTexts13_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The texts and rects lists are read back by reference, so the caller ends up holding
			// whatever list objects the array contains after the call.
			texts = (List<string>)__Args[0]; rects = (List<CRect_float>)__Args[1]; pIFontResource = (IFontResource)__Args[2]; pIStyleResource = (IStyleResource)__Args[3];
		}

		public virtual unsafe void DrawTextWithOffsets(ref string text, ref CRect_float rect, ref CPoint_float offset, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip, RenderTextOrientation eTextOrientation)
		{
			object[] __Args = new object[] { text, rect, offset, pIFontResource, pIStyleResource, eTextAlignment, bWrap, bClip, eTextOrientation };
			// This overload is declared before the two-style one yet uses signature 15. The suffix
			// follows the signature lists, not the order of these wrappers.
			CallNative(Reference, "DrawTextWithOffsets", DrawTextWithOffsets15_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			text = (string)__Args[0]; rect = (CRect_float)__Args[1]; offset = (CPoint_float)__Args[2]; pIFontResource = (IFontResource)__Args[3]; pIStyleResource = (IStyleResource)__Args[4];
		}

		public virtual unsafe void DrawTextWithOffsets(ref string text, ref CRect_float rect, ref CPoint_float offset, ref IFontResource pIFontResource, ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip, RenderTextOrientation eTextOrientation)
		{
			object[] __Args = new object[] { text, rect, offset, pIFontResource, pIMainStyleResource, pIBackStyleResource, eTextAlignment, bWrap, bClip, eTextOrientation };
			// pIMainStyleResource at index 4 and pIBackStyleResource at index 5 fill the two
			// IStyleResource* entries of list 14, which moves the enum and flags to indices 6 to
			// 9.
			CallNative(Reference, "DrawTextWithOffsets", DrawTextWithOffsets14_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			text = (string)__Args[0]; rect = (CRect_float)__Args[1]; offset = (CPoint_float)__Args[2]; pIFontResource = (IFontResource)__Args[3]; pIMainStyleResource = (IStyleResource)__Args[4]; pIBackStyleResource = (IStyleResource)__Args[5];
		}

		public virtual unsafe void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip, RenderTextOrientation eTextOrientation)
		{
			object[] __Args = new object[] { texts, rects, offsets, pIFontResource, pIStyleResource, eTextAlignment, bWrap, bClip, eTextOrientation };
			// The single-style overload uses list 17, and the read-back stops at index 4 because
			// indices 5 to 8 are by-value enums and flags.
			CallNative(Reference, "DrawTextsWithOffsets", DrawTextsWithOffsets17_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			texts = (List<string>)__Args[0]; rects = (List<CRect_float>)__Args[1]; offsets = (List<CPoint_float>)__Args[2]; pIFontResource = (IFontResource)__Args[3]; pIStyleResource = (IStyleResource)__Args[4];
		}

		public virtual unsafe void DrawTextsWithOffsets(ref List<string> texts, ref List<CRect_float> rects, ref List<CPoint_float> offsets, ref IFontResource pIFontResource, ref IStyleResource pIMainStyleResource, ref IStyleResource pIBackStyleResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip, RenderTextOrientation eTextOrientation)
		{
			object[] __Args = new object[] { texts, rects, offsets, pIFontResource, pIMainStyleResource, pIBackStyleResource, eTextAlignment, bWrap, bClip, eTextOrientation };
			// The two-style overload uses list 16 and reads back six entries, up to
			// pIBackStyleResource at index 5.
			CallNative(Reference, "DrawTextsWithOffsets", DrawTextsWithOffsets16_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			texts = (List<string>)__Args[0]; rects = (List<CRect_float>)__Args[1]; offsets = (List<CPoint_float>)__Args[2]; pIFontResource = (IFontResource)__Args[3]; pIMainStyleResource = (IStyleResource)__Args[4]; pIBackStyleResource = (IStyleResource)__Args[5];
		}

		public virtual unsafe void DrawTextInParallelogram(ref string text, ref CPoint_float TopLeft, ref CPoint_float TopRight, ref CPoint_float BottomLeft, ref IFontResource pIFontResource, ref IStyleResource pIStyleResource)
		{
			object[] __Args = new object[] { text, TopLeft, TopRight, BottomLeft, pIFontResource, pIStyleResource };
			CallNative(Reference, "DrawTextInParallelogram", DrawTextInParallelogram18_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// All six parameters are ref, so every array entry is read back, including the three
			// corner points.
			text = (string)__Args[0]; TopLeft = (CPoint_float)__Args[1]; TopRight = (CPoint_float)__Args[2]; BottomLeft = (CPoint_float)__Args[3]; pIFontResource = (IFontResource)__Args[4]; pIStyleResource = (IStyleResource)__Args[5];
		}

		public virtual unsafe void GetTextExtent(ref CSize_float size, ref string text, ref IFontResource pIFontResource)
		{
			object[] __Args = new object[] { size, text, pIFontResource };
			// size is placed first to match the leading CSize<float> entry. The caller sees the
			// value for size only through the read of index 0.
			CallNative(Reference, "GetTextExtent", GetTextExtent19_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			size = (CSize_float)__Args[0]; text = (string)__Args[1]; pIFontResource = (IFontResource)__Args[2];
		}

		public virtual unsafe void GetTextExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource)
		{
			object[] __Args = new object[] { sizes, texts, pIFontResource };
			// sizes, texts and the font are all read back. A wrong element type in a returned list
			// shows up here as an InvalidCastException.
			CallNative(Reference, "GetTextExtents", GetTextExtents20_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			sizes = (List<CSize_float>)__Args[0]; texts = (List<string>)__Args[1]; pIFontResource = (IFontResource)__Args[2];
		}

		public virtual unsafe void GetTextFullExtent(ref CSize_float size, ref string text, ref IFontResource pIFontResource, ref float fLeftOffset, ref float fRightOffset)
		{
			object[] __Args = new object[] { size, text, pIFontResource, fLeftOffset, fRightOffset };
			CallNative(Reference, "GetTextFullExtent", GetTextFullExtent21_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// fLeftOffset and fRightOffset are boxed into the array, so any change reaches the
			// caller only through the unboxing casts from indices 3 and 4. Each entry must still
			// hold a boxed float.
			size = (CSize_float)__Args[0]; text = (string)__Args[1]; pIFontResource = (IFontResource)__Args[2]; fLeftOffset = (float)__Args[3]; fRightOffset = (float)__Args[4];
		}

		public virtual unsafe void GetTextFullExtents(ref List<CSize_float> sizes, ref List<string> texts, ref IFontResource pIFontResource, ref List<float> leftOffsets, ref List<float> rightOffsets)
		{
			object[] __Args = new object[] { sizes, texts, pIFontResource, leftOffsets, rightOffsets };
			CallNative(Reference, "GetTextFullExtents", GetTextFullExtents22_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The two offset lists at indices 3 and 4 replace the caller's lists, matching the two
			// float vectors that follow the font in list 22.
			sizes = (List<CSize_float>)__Args[0]; texts = (List<string>)__Args[1]; pIFontResource = (IFontResource)__Args[2]; leftOffsets = (List<float>)__Args[3]; rightOffsets = (List<float>)__Args[4];
		}

		public virtual unsafe void DrawSymbol(ref CPoint_float point, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref string Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle)
		{
			object[] __Args = new object[] { point, pISymbolResource, pIBorderStyle, pIFillStyle, Token, pIFontResource, pITokenStyle, dAngle };
			CallNative(Reference, "DrawSymbol", DrawSymbol23_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// dAngle at index 7 is a double passed by value and is not read back. The other seven
			// arguments are.
			point = (CPoint_float)__Args[0]; pISymbolResource = (ISymbolResource)__Args[1]; pIBorderStyle = (IStyleResource)__Args[2]; pIFillStyle = (IStyleResource)__Args[3]; Token = (string)__Args[4]; pIFontResource = (IFontResource)__Args[5]; pITokenStyle = (IStyleResource)__Args[6];
		}

		public virtual unsafe void DrawSymbols(ref List<float> vertices, ref ISymbolResource pISymbolResource, ref IStyleResource pIBorderStyle, ref IStyleResource pIFillStyle, ref string Token, ref IFontResource pIFontResource, ref IStyleResource pITokenStyle, double dAngle)
		{
			object[] __Args = new object[] { vertices, pISymbolResource, pIBorderStyle, pIFillStyle, Token, pIFontResource, pITokenStyle, dAngle };
			CallNative(Reference, "DrawSymbols", DrawSymbols24_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// DrawSymbols differs from DrawSymbol only in the first slot, a List<float> instead of
			// one CPoint_float. Its copy-back covers the same seven indices.
			vertices = (List<float>)__Args[0]; pISymbolResource = (ISymbolResource)__Args[1]; pIBorderStyle = (IStyleResource)__Args[2]; pIFillStyle = (IStyleResource)__Args[3]; Token = (string)__Args[4]; pIFontResource = (IFontResource)__Args[5]; pITokenStyle = (IStyleResource)__Args[6];
		}

		public virtual unsafe void GetSymbolExtent(ref float dLeft, ref float dRight, ref float dTop, ref float dBottom, ref ISymbolResource pISymbolResource, ref IStyleResource pILineStyleResource, double dAngle)
		{
			object[] __Args = new object[] { dLeft, dRight, dTop, dBottom, pISymbolResource, pILineStyleResource, dAngle };
			CallNative(Reference, "GetSymbolExtent", GetSymbolExtent25_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The four floats at indices 0 to 3 are unboxed back. Each entry must still be a boxed
			// float, or the cast throws.
			dLeft = (float)__Args[0]; dRight = (float)__Args[1]; dTop = (float)__Args[2]; dBottom = (float)__Args[3]; pISymbolResource = (ISymbolResource)__Args[4]; pILineStyleResource = (IStyleResource)__Args[5];
		}

		public virtual unsafe void GetBoundingRect(ref CRect_float boundingRect, ref string text, ref CRect_float rect, ref IFontResource pIFontResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
		{
			object[] __Args = new object[] { boundingRect, text, rect, pIFontResource, eTextAlignment, bWrap, bClip };
			CallNative(Reference, "GetBoundingRect", GetBoundingRect26_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// boundingRect comes first in the array, mirroring the list, where the first
			// CRect<float> precedes the text.
			boundingRect = (CRect_float)__Args[0]; text = (string)__Args[1]; rect = (CRect_float)__Args[2]; pIFontResource = (IFontResource)__Args[3];
		}

		public virtual unsafe void GetBoundingRects(ref List<CRect_float> boundingRects, ref List<string> texts, ref List<CRect_float> rects, ref IFontResource pIFontResource, RenderTextAlignment eTextAlignment, bool bWrap, bool bClip)
		{
			object[] __Args = new object[] { boundingRects, texts, rects, pIFontResource, eTextAlignment, bWrap, bClip };
			CallNative(Reference, "GetBoundingRects", GetBoundingRects27_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The three lists and the font are read back, and the alignment and flags at indices 4
			// to 6 are not.
			boundingRects = (List<CRect_float>)__Args[0]; texts = (List<string>)__Args[1]; rects = (List<CRect_float>)__Args[2]; pIFontResource = (IFontResource)__Args[3];
		}

		public virtual unsafe void DrawImage(ref CRect_float destRect, ref CImageSettings destSettings, bool bPremultiplied, ImageSourceFormat eImageSourceFormat, int iWidth, int iHeight, CMemoryPointer_char pData)
		{
			object[] __Args = new object[] { destRect, destSettings, bPremultiplied, eImageSourceFormat, iWidth, iHeight, pData };
			CallNative(Reference, "DrawImage", DrawImage28_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Only destRect and destSettings are ref. bPremultiplied, the format, both sizes and
			// pData are passed by value and not read back.
			destRect = (CRect_float)__Args[0]; destSettings = (CImageSettings)__Args[1];
		}

		public virtual unsafe void SetClipRect(ref CRect_float rect, ClippingOperation eClippingOperation)
		{
			object[] __Args = new object[] { rect, eClippingOperation };
			CallNative(Reference, "SetClipRect", SetClipRect29_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// eClippingOperation at index 1 is passed by value, so only the rect is read back.
			rect = (CRect_float)__Args[0];
		}

		public virtual unsafe void SetClipInversRectZones(ref CRect_float rect, ref List<CRect_float> rects)
		{
			object[] __Args = new object[] { rect, rects };
			CallNative(Reference, "SetClipInversRectZones", SetClipInversRectZones30_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Both the outer rect and the rect list are ref and are read back from indices 0 and
			// 1.
			rect = (CRect_float)__Args[0]; rects = (List<CRect_float>)__Args[1];
		}

		public virtual unsafe void SetClipEllipse(ref CRect_float ellipserect, ClippingOperation eClippingOperation)
		{
			object[] __Args = new object[] { ellipserect, eClippingOperation };
			CallNative(Reference, "SetClipEllipse", SetClipEllipse31_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// The ellipse is described by its bounding CRect_float, read back from index 0. The
			// clipping operation is not read back.
			ellipserect = (CRect_float)__Args[0];
		}

		public virtual unsafe void ClearClipRegion()
		{
			// The empty array matches the empty signature list of overload 32, and there is
			// nothing to read back.
			object[] __Args = new object[] { };
			CallNative(Reference, "ClearClipRegion", ClearClipRegion32_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe void ClearClipInversRectZones()
		{
			object[] __Args = new object[] { };
			CallNative(Reference, "ClearClipInversRectZones", ClearClipInversRectZones33_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
		}

		public virtual unsafe bool SaveState()
		{
			object[] __Args = new object[] { };
			// typeof(bool) together with the native name "bool" describes the return type, and
			// __RetVal holds the boxed result.
			object __RetVal = CallNative(Reference, "SaveState", SaveState34_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// Unboxing to bool throws NullReferenceException if CallNative returns null, and
			// InvalidCastException for any other boxed type.
			return (bool)__RetVal;
		}

		public virtual unsafe bool RestoreState()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "RestoreState", RestoreState35_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool SetTransform(ref List<float> vMatrix)
		{
			object[] __Args = new object[] { vMatrix };
			object __RetVal = CallNative(Reference, "SetTransform", SetTransform36_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			// vMatrix is read back before the return, so the caller's list reference is replaced
			// even when the result is false.
			vMatrix = (List<float>)__Args[0];
			return (bool)__RetVal;
		}

		public virtual unsafe bool ResetTransform()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "ResetTransform", ResetTransform37_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe void Blit(ref CRect_float destinationRect, ref IChartDisplaySurface pIChartDisplaySurface, ref CRect_float sourceRect)
		{
			object[] __Args = new object[] { destinationRect, pIChartDisplaySurface, sourceRect };
			// Both rects and the surface are ref, so all three are read back from indices 0 to 2.
			CallNative(Reference, "Blit", Blit38_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			destinationRect = (CRect_float)__Args[0]; pIChartDisplaySurface = (IChartDisplaySurface)__Args[1]; sourceRect = (CRect_float)__Args[2];
		}

		public virtual unsafe void GetMaxImageDataSize(ref int iMaxWidth, ref int iMaxHeight)
		{
			object[] __Args = new object[] { iMaxWidth, iMaxHeight };
			CallNative(Reference, "GetMaxImageDataSize", GetMaxImageDataSize39_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(void), "void", __Args);
			// Both ints are unboxed from indices 0 and 1, so values placed there during the call
			// reach the caller only through these casts.
			iMaxWidth = (int)__Args[0]; iMaxHeight = (int)__Args[1];
		}

		public virtual unsafe bool CanHandleIndexedImageData()
		{
			object[] __Args = new object[] { };
			// The return takes the same unboxing path as SaveState, so a null or non-bool result
			// throws here.
			object __RetVal = CallNative(Reference, "CanHandleIndexedImageData", CanHandleIndexedImageData40_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool CanHandleFloatIndexedImageData()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "CanHandleFloatIndexedImageData", CanHandleFloatIndexedImageData41_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool IsVectorGraphic()
		{
			object[] __Args = new object[] { };
			object __RetVal = CallNative(Reference, "IsVectorGraphic", IsVectorGraphic42_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}

		public virtual unsafe bool CanBitmapExport()
		{
			object[] __Args = new object[] { };
			// This boolean query uses an empty argument array and unboxes the result like the
			// other bool-returning wrappers.
			object __RetVal = CallNative(Reference, "CanBitmapExport", CanBitmapExport43_Signature(), System.Reflection.MethodInfo.GetCurrentMethod(), typeof(bool), "bool", __Args);
			return (bool)__RetVal;
		}
	}
}
