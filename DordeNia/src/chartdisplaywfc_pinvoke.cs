/*
 * Defines managed value holders for chart styling data and a static table that maps spelled-out
 * native C++ type names to managed type names and to the names of their conversion and delete
 * routines. IsTranslatedType and GetTranslator answer lookups against that table by scanning it
 * from the start. The remaining static helpers handle unmanaged memory behind an IntPtr. The
 * string helpers copy text into or out of unmanaged buffers, and StringToBasicString builds a
 * native object from managed text. Most Destroy methods null-check the pointer, cast it, call a
 * Module1 routine on it and then pass it to Module1.delete with a byte count. The void and QWidget
 * handle helpers only carry a 64-bit value through an IntPtr and release nothing.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using CodeDomTypeConverter;
using System.Windows.Controls;
using System.Windows.Forms;
using DordeNia;
namespace DordeNia {
    /// <summary>
    /// Holds a double value, an integer unit code and a font resource id string; the unit is kept
    /// as a raw Int32, so nothing here checks it against a set of allowed units.
    /// </summary>
    public class WQuantity {
        public double m_dValue;
        public System.Int32 m_eUnit;
        public string m_FontResourceId;
    }
    /// <summary>
    /// A four-byte RGBA value. A default WColor, such as an unassigned WColorDefinition field, has
    /// every channel at 0, alpha included.
    /// </summary>
    public struct WColor {
        public byte red;
        public byte green;
        public byte blue;
        public byte alpha;
        public WColor(byte cRed, byte cGreen, byte cBlue, byte cAlpha) {
            this.red = cRed;
            this.green = cGreen;
            this.blue = cBlue;
            this.alpha = cAlpha;
        }
        /// <summary>
        /// The three-channel form fixes alpha at 255, the largest byte value; for example, new
        /// WColor(10, 20, 30) gives red 10, green 20, blue 30 and alpha 255.
        /// </summary>
        public WColor(byte cRed, byte cGreen, byte cBlue) {
            this.red = cRed;
            this.green = cGreen;
            this.blue = cBlue;
            this.alpha = 255;
        }
    }
    /// <summary>
    /// Font settings: a bTakeDefault flag next to an explicit family, size and bold, italic and
    /// underline flags.
    /// </summary>
    public class WFontDefinition {
        public bool bTakeDefault;
        public string Family;
        /// <summary>
        /// Readonly fixes only the reference. Each WFontDefinition creates its own WQuantity, so
        /// Size is never null, but its value, unit and resource id can still be written.
        /// </summary>
        public readonly WQuantity Size = new WQuantity();
        public bool bBold;
        public bool bItalic;
        public bool bUnderline;
    }
    /// <summary>
    /// Line and fill styles are raw Int32 codes, and the two colors are value copies, so assigning
    /// a WColor to a field here does not link it to the source variable.
    /// </summary>
    public class WColorDefinition {
        public bool bTakeDefault;
        public System.Int32 eLineStyle;
        public System.Int32 eFillStyle;
        public WColor ForegroundColor;
        public WColor BackgroundColor;
        /// <summary>
        /// As with WFontDefinition.Size, LineWidth is allocated per instance and cannot be swapped
        /// for another object, only edited in place.
        /// </summary>
        public readonly WQuantity LineWidth = new WQuantity();
    }
    /// <summary>
    /// Plain result record with an object id string and integer hit, item, distance and z-order
    /// values; nothing here fills or checks them.
    /// </summary>
    public class WHitInfo {
        public string m_sObjectID;
        public int m_nHitId;
        public int m_nItemIndex;
        public int m_nHDistance;
        public int m_nVDistance;
        public int m_nZOrder;
    }
}
namespace CodeDomTypeConverter {
    /// <summary>
    /// One row of the translation table. The method fields hold names as strings, not delegates, so
    /// nothing in this type checks that a named method exists or matches the managed type.
    /// </summary>
    public class CodeDOMTranslator {
        public string OriginalTypeName;
        public string ManagedTypeName;
        public string ConversionMethod;
        public string ReverseConversionMethod;
        public string DeleteMethod;
        public string AdditionalInfo;
        /// <summary>
        /// Stores each argument verbatim with no validation; AddedInfo is null in most rows and
        /// otherwise a dotted managed class name.
        /// </summary>
        public CodeDOMTranslator(string OrgType, string ManType, string ConvMethod, string ReConvMethod, string DelMethod, string AddedInfo) {
            OriginalTypeName = OrgType;
            ManagedTypeName = ManType;
            ConversionMethod = ConvMethod;
            ReverseConversionMethod = ReConvMethod;
            DeleteMethod = DelMethod;
            AdditionalInfo = AddedInfo;
        }
    }
    public partial class TypeConverter {
        /// <summary>
        /// All members used here are static, so an instance carries no state of its own.
        /// </summary>
        public TypeConverter() {
        }

        /// <summary>
        /// The initializer must hold exactly as many entries as the declared size of 45, or the
        /// code does not compile, so adding a row also means raising that number. Several rows
        /// share a managed type name (List&lt;Int32&gt;, List&lt;String^&gt;, String), and the
        /// wchar_t and unsigned short basic_string rows name the same three methods. Lookups match
        /// only on OriginalTypeName, so a native spelling written differently from these strings,
        /// such as with other spacing, is not found.
        /// </summary>
        public static CodeDOMTranslator[] AllTranslators = new CodeDOMTranslator[45] { new CodeDOMTranslator("std::vector<char,std::allocator<char> >", "List<SByte>", "ListToVectorChar", "VectorToListChar", "DestroyVectorChar", null), new CodeDOMTranslator("std::vector<unsigned char,std::allocator<unsigned char> >", "List<Byte>", "ListToVectorUChar", "VectorToListUChar", "DestroyVectorUChar", null), new CodeDOMTranslator("std::vector<int,std::allocator<int> >", "List<Int32>", "ListToVectorInt", "VectorToListInt", "DestroyVectorInt", null), new CodeDOMTranslator("std::vector<unsigned int,std::allocator<unsigned int> >", "List<UInt32>", "ListToVectorUInt", "VectorToListUInt", "DestroyVectorUInt", null), new CodeDOMTranslator("std::vector<unsigned short,std::allocator<unsigned short> >", "List<UInt16>", "ListToVectorUInt16", "VectorToListUInt16", "DestroyVectorUInt16", null), new CodeDOMTranslator("std::vector<unsigned long,std::allocator<unsigned long> >", "List<UInt32>", "ListToVectorULong", "VectorToListULong", "DestroyVectorULong", null), new CodeDOMTranslator("std::vector<float,std::allocator<float> >", "List<Single>", "ListToVectorFloat", "VectorToListFloat", "DestroyVectorFloat", null), new CodeDOMTranslator("std::vector<double,std::allocator<double> >", "List<Double>", "ListToVectorDouble", "VectorToListDouble", "DestroyVectorDouble", null), new CodeDOMTranslator("std::vector<bool,std::allocator<bool> >", "List<Boolean>", "ListToVectorBool", "VectorToListBool", "DestroyVectorBool", null), 
        new CodeDOMTranslator("std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >", "List<WColor>", "ListToVectorCColor", "VectorToListCColor", "DestroyVectorCColor", null), new CodeDOMTranslator("std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >", "List<Int32>", "ListToVectorLimitSymbol", "VectorToListLimitSymbol", "DestroyVectorLimitSymbol", null), new CodeDOMTranslator("std::vector<enum CalteVik::IHistogram::BarTextPosition,std::allocator<enum CalteVik::IHistogram::BarTextPosition> >", "List<Int32>", "ListToVectorBarTextPosition", "VectorToListBarTextPosition", "DestroyVectorBarTextPosition", null), new CodeDOMTranslator("std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >", "List<Int32>", "ListToVectorSubBarVisibility", "VectorToListSubBarVisibility", "DestroyVectorSubBarVisibility", null), new CodeDOMTranslator("std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >", "List<Int32>", "ListToVectorSubBarTextPosition", "VectorToListSubBarTextPosition", "DestroyVectorSubBarTextPosition", null), new CodeDOMTranslator("std::vector<enum CalteVik::IFacadeTypes::FacBarTextPosition,std::allocator<enum CalteVik::IFacadeTypes::FacBarTextPosition> >", "List<Int32>", "ListToVectorFacBarTextPosition", "VectorToListFacBarTextPosition", "DestroyVectorFacBarTextPosition", null), new CodeDOMTranslator("std::basic_string<char,std::char_traits<char>,std::allocator<char> >", "String", "StringToBasicString", "BasicStringToString", "DestroyBasicString", null), new CodeDOMTranslator("std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >", "String", "StringToBasicStringWide", "BasicStringToStringWide", "DestroyBasicStringWide", null), new CodeDOMTranslator("std::basic_string<unsigned short,std::char_traits<unsigned short>,std::allocator<unsigned short> >", "String", "StringToBasicStringWide", "BasicStringToStringWide", "DestroyBasicStringWide", null), 
        new CodeDOMTranslator("std::list<CalteVik::ILayer *,std::allocator<CalteVik::ILayer *> >::_Const_iterator<1>", "List<CILayer^>", "ListToListInterface", "ListInterfaceToList", "DestroyListInterface", "DordeNia.CILayer"), new CodeDOMTranslator("std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t>,std::allocator<wchar_t> > > >", "List<String^>", "StringListToStringVectorWide", "StringVectorToStringListWide", "DestroyStringVectorWide", null), new CodeDOMTranslator("std::vector<std::pair<char const *,unsigned int>,std::allocator<std::pair<char const *,unsigned int> > >", "Dictionary<String^,UInt32>", "StringUintDictionaryToStringUintVector", "StringUintVectorToStringUintDictionary", "DestroyStringUintVector", null), new CodeDOMTranslator("std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >", "List<CSize_float^>", "CSizeFloatListToCSizeFloatVector", "CSizeFloatVectorToCSizeFloatList", "DestroyCSizeFloatVector", "DordeNia.CSize_float"), new CodeDOMTranslator("std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >", "List<CRect_float^>", "CRectFloatListToCRectFloatVector", "CRectFloatVectorToCRectFloatList", "DestroyCRectFloatVector", "DordeNia.CRect_float"), new CodeDOMTranslator("std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >", "List<CPoint_float^>", "CPointFloatListToCPointFloatVector", "CPointFloatVectorToCPointFloatList", "DestroyCPointFloatVector", "DordeNia.CPoint_float"), 
        new CodeDOMTranslator("std::vector<CalteVik::C3DPoint<float>,std::allocator<CalteVik::C3DPoint<float> > >", "List<C3DPoint_float^>", "C3DPointFloatListToC3DPointFloatVector", "C3DPointFloatVectorToC3DPointFloatList", "DestroyC3DPointFloatVector", "DordeNia.C3DPoint_float"), new CodeDOMTranslator("std::vector<char const *,std::allocator<char const *> >", "List<String^>", "StringListToStringVector", "StringVectorToStringList", "DestroyStringVector", null), new CodeDOMTranslator("std::vector<CalteVik::CHitInfo,std::allocator<CalteVik::CHitInfo> >", "List<WHitInfo^>", "CHitInfoListToCHitInfoVector", "CHitInfoVectorToCHitInfoList", "DestroyCHitInfoVector", "DordeNia.CHitInfo"), new CodeDOMTranslator("std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >", "List<CQuantity^>", "CQuantityListToCQuantityVector", "CQuantityVectorToCQuantityList", "DestroyCQuantityVector", "DordeNia.CQuantity"), new CodeDOMTranslator("std::vector<CalteVik::CStringPointer,std::allocator<CalteVik::CStringPointer> >", "List<CStringPointer^>", "CStringPointerListToCStringPointerVector", "CStringPointerVectorToCStringPointerList", "DestroyCStringPointerVector", "DordeNia.CStringPointer"), new CodeDOMTranslator("CalteVik::CMemoryPointer<float>", "List<Single>", "ListToCMemoryPointerFloat", "CMemoryPointerToListFloat", "DestroyCMemoryPointerFloat", null), new CodeDOMTranslator("CalteVik::CMemoryPointer<double>", "List<Double>", "ListToCMemoryPointerDouble", "CMemoryPointerToListDouble", "DestroyCMemoryPointerDouble", null), 
        new CodeDOMTranslator("CalteVik::CMemoryPointer<short>", "List<Int16>", "ListToCMemoryPointerShort", "CMemoryPointerToListShort", "DestroyCMemoryPointerShort", null), new CodeDOMTranslator("CalteVik::CMemoryPointer<unsigned short>", "List<UInt16>", "ListToCMemoryPointerUShort", "CMemoryPointerToListUShort", "DestroyCMemoryPointerUShort", null), new CodeDOMTranslator("std::set<char const *,CalteVik::CBaseObject::ConstCharComparator,std::allocator<char const *> >", "List<String^>", "StringListToStringSet", "StringSetToStringList", "DestroyStringSet", null), new CodeDOMTranslator("std::vector<std::string>", "List<String^>", "StringListToStdStringVector", "StdStringVectorToStringList", "DestroyStdStringVector", null), new CodeDOMTranslator("std::map<std::basic_string<char,std::char_traits<char>,std::allocator<char> >,std::basic_string<char,std::char_traits<char>,std::allocator<char> >,std::less<std::basic_string<char,std::char_traits<char>,std::allocator<char> > >,std::allocator<std::pair<std::basic_string<char,std::char_traits<char>,std::allocator<char> > const ,std::basic_string<char,std::char_traits<char>,std::allocator<char> > > > >", "Dictionary<String^, String^>", "StringDictionaryToStringMap", "StringMapToStringDictionary", "DestroyStringMap", null), new CodeDOMTranslator("void", "Int64", "Int64ToVoidPtrHandle", "VoidPtrHandleToInt64", "DestroyVoidPtrHandle", null), new CodeDOMTranslator("QWidget", "Int64", "Int64ToQWidgetPtrHandle", "QWidgetPtrHandleToInt64", "DestroyQWidgetPtrHandle", null), 
        new CodeDOMTranslator("CalteVik::IFontResourceSet::FontDefinition", "WFontDefinition", "FontDefinitionManagedToNative", "FontDefinitionNativeToManaged", "DestroyFontDefinition", null), new CodeDOMTranslator("CalteVik::IStyleResourceSet::ColorDefinition", "WColorDefinition", "ColorDefinitionManagedToNative", "ColorDefinitionNativeToManaged", "DestroyColorDefinition", null), new CodeDOMTranslator("std::vector<enum CalteVik::ITextRectangle::TextHorizontalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextHorizontalAlignment> >", "List<Int32>", "ListToVectorTextHorizontalAlignment", "VectorToListTextHorizontalAlignment", "DestroyVectorTextHorizontalAlignment", null), new CodeDOMTranslator("std::vector<enum CalteVik::ITextRectangle::TextVerticalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextVerticalAlignment> >", "List<Int32>", "ListToVectorTextVerticalAlignment", "VectorToListTextVerticalAlignment", "DestroyVectorTextVerticalAlignment", null), new CodeDOMTranslator("std::vector<enum CalteVik::ITextRectangle::TextVisibilityInformation,std::allocator<enum CalteVik::ITextRectangle::TextVisibilityInformation> >", "List<Int32>", "ListToVectorTextVisibilityInformation", "VectorToListTextVisibilityInformation", "DestroyVectorTextVisibilityInformation", null), 
        new CodeDOMTranslator("std::vector<enum CalteVik::ILegend::LegendObjectType,std::allocator<enum CalteVik::ILegend::LegendObjectType> >", "List<Int32>", "ListToVectorLegendObjectType", "VectorToListLegendObjectType", "DestroyVectorLegendObjectType", null), new CodeDOMTranslator("std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >", "List<Int32>", "ListToVectorFacLegendObjectType", "VectorToListFacLegendObjectType", "DestroyVectorFacLegendObjectType", null) };

        /// <summary>
        /// Linear scan of all 45 rows; returns true at the first row whose native spelling compares
        /// equal, and false when none does.
        /// </summary>
        public static bool IsTranslatedType(string UnmanagedName) {
            for(int i = 0; i < AllTranslators.Length; i++) {
                CodeDOMTranslator translator = AllTranslators[i];
                // String.CompareTo uses the current culture rather than ordinal comparison; a null
                // UnmanagedName compares as greater than nothing here, so it yields no match
                // instead of throwing.
                if(0 == translator.OriginalTypeName.CompareTo(UnmanagedName)) {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Same scan as IsTranslatedType, but returns the row itself. Because the scan stops at the
        /// first match, a duplicate OriginalTypeName added later in the table would never be
        /// returned.
        /// </summary>
        public static CodeDOMTranslator GetTranslator(string UnmanagedName) {
            for(int i = 0; i < AllTranslators.Length; i++) {
                CodeDOMTranslator translator = AllTranslators[i];
                if(0 == translator.OriginalTypeName.CompareTo(UnmanagedName)) {
                    // The returned object is the shared entry in the static array, not a copy, so
                    // changing its fields changes what every later lookup sees.
                    return AllTranslators[i];
                }
            }
            // Null signals "no translator"; callers must check for it before reading any field.
            return null;
        }

        //----------------------------------------------------------------------
        // Conversions between basic data types
        //----------------------------------------------------------------------

        public static IntPtr StringToCharPointer(String InText) {
            // Allocates a new ANSI copy in unmanaged memory, and the caller owns it and must
            // release it with Marshal.FreeHGlobal. A null string gives IntPtr.Zero.
            IntPtr unmanagedPointer = Marshal.StringToHGlobalAnsi(InText);
            return unmanagedPointer;
        }

        public static String CharPointerToString(IntPtr pUnmanaged) {
            // Reads a null-terminated ANSI buffer into a new managed string without freeing the
            // buffer; IntPtr.Zero gives null.
            String InText = Marshal.PtrToStringAnsi(pUnmanaged);
            return InText;
        }

        public static IntPtr StringToCharPointerWide(String InText) {
            // UTF-16 counterpart of StringToCharPointer, with the same ownership rule: the buffer
            // must be released with Marshal.FreeHGlobal.
            IntPtr unmanagedPointer = Marshal.StringToHGlobalUni(InText);
            return unmanagedPointer;
        }

        public static String CharPointerToStringWide(IntPtr pUnmanaged) {
            // Reads a null-terminated UTF-16 buffer; like the ANSI reader, it leaves the buffer
            // allocated.
            String InText = Marshal.PtrToStringUni(pUnmanaged);
            return InText;
        }

        //std::vector<char,std::allocator<char> >

        public static unsafe void DestroyVectorChar(IntPtr pVectorInt) {
            // A zero IntPtr casts to a null pointer, so passing IntPtr.Zero makes this a no-op;
            // the same holds for every Destroy method below that tests for null.
            std.gr* vectorint = (std.gr*)pVectorInt.ToPointer();
            if(vectorint != null) {
                // The Module1 call runs first, while the block still exists; Module1.delete then
                // releases the block at that pointer, so the IntPtr must not be used afterwards.
                Module1.bys(vectorint);
                // 24 is the byte count passed with the delete in all but one of the vector
                // destroyers here; the bool variant passes 32.
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<unsigned char,std::allocator<unsigned char> >

        public static unsafe void DestroyVectorUChar(IntPtr pVectorInt) {
            // Same two-step teardown as DestroyVectorChar, using the std.ne cast and Module1.cvf.
            std.ne* vectorint = (std.ne*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cvf(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<int,std::allocator<int> >

        public static unsafe void DestroyVectorInt(IntPtr pVectorInt) {
            // The std.mx cast and Module1.cqr pair is specific to this row; reusing another row's
            // pair for this pointer would hand it to a routine written for a different cast type.
            std.mx* vectorint = (std.mx*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cqr(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<unsigned int,std::allocator<unsigned int> >

        public static unsafe void DestroyVectorUInt(IntPtr pVectorUInt) {
            // Module1.bsy with a std.ij cast here is the same routine that DestroyVectorBool
            // reuses.
            std.ij* vectoruint = (std.ij*)pVectorUInt.ToPointer();
            if(vectoruint != null) {
                Module1.bsy(vectoruint);
                Module1.delete(vectoruint, 24ul);
            }
        }

        //std::vector<unsigned short,std::allocator<unsigned short> >

        public static unsafe void DestroyVectorUInt16(IntPtr pVectorUInt16) {
            // Same pattern with std.nf and Module1.cve.
            std.nf* vectorushort = (std.nf*)pVectorUInt16.ToPointer();
            if(vectorushort != null) {
                Module1.cve(vectorushort);
                Module1.delete(vectorushort, 24ul);
            }
        }

        //std::vector<unsigned long,std::allocator<unsigned long> >

        public static unsafe void DestroyVectorULong(IntPtr pVectorULong) {
            // Same pattern with std.ng and Module1.cvd.
            std.ng* vectorul = (std.ng*)pVectorULong.ToPointer();
            if(vectorul != null) {
                Module1.cvd(vectorul);
                Module1.delete(vectorul, 24ul);
            }
        }

        //std::vector<float,std::allocator<float> >

        public static unsafe void DestroyVectorFloat(IntPtr pVectorInt) {
            // Same pattern with std.mw and Module1.cvg.
            std.mw* vectorfloat = (std.mw*)pVectorInt.ToPointer();
            if(vectorfloat != null) {
                Module1.cvg(vectorfloat);
                Module1.delete(vectorfloat, 24ul);
            }
        }

        //std::vector<double,std::allocator<double> >

        public static unsafe void DestroyVectorDouble(IntPtr pVectorInt) {
            // Same pattern with std.hf and Module1.cqo.
            std.hf* vectordouble = (std.hf*)pVectorInt.ToPointer();
            if(vectordouble != null) {
                Module1.cqo(vectordouble);
                Module1.delete(vectordouble, 24ul);
            }
        }

        //std::vector<bool,std::allocator<bool> >

        public static unsafe void DestroyVectorBool(IntPtr pVectorInt) {
            // Unlike the other vector destroyers, this one has no routine of its own for the first
            // step.
            std.he* vectorbool = (std.he*)pVectorInt.ToPointer();
            if(vectorbool != null) {
                // The pointer is recast to std.ij* so that Module1.bsy, the routine from
                // DestroyVectorUInt, accepts it.
                Module1.bsy((std.ij*)vectorbool);
                // The byte count here is 32, not the 24 used by the other vector destroyers.
                Module1.delete(vectorbool, 32ul);
            }
        }

        //std::vector<CalteVik::CColor,std::allocator<CalteVik::CColor> >

        public static unsafe void DestroyVectorCColor(IntPtr pVectorInt) {
            // Same pattern with std.nh and Module1.cvc.
            std.nh* vectorint = (std.nh*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cvc(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IHistogram::LimitSymbol,std::allocator<enum CalteVik::IHistogram::LimitSymbol> >

        public static unsafe void DestroyVectorLimitSymbol(IntPtr pVectorInt) {
            // The enum-vector destroyers from here on follow the same shape, differing only in the
            // cast type and the Module1 routine; this one uses std.ot and Module1.cup.
            std.ot* vectorint = (std.ot*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cup(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IHistogram::BarTextPosition,std::allocator<enum CalteVik::IHistogram::BarTextPosition> >

        public static unsafe void DestroyVectorBarTextPosition(IntPtr pVectorInt) {
            // std.oj with Module1.cuo.
            std.oj* vectorint = (std.oj*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cuo(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IToleranceBar::SubBarVisibility,std::allocator<enum CalteVik::IToleranceBar::SubBarVisibility> >

        public static unsafe void DestroyVectorSubBarVisibility(IntPtr pVectorInt) {
            // std.og with Module1.cun.
            std.og* vectorint = (std.og*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cun(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IToleranceBar::SubBarTextPosition,std::allocator<enum CalteVik::IToleranceBar::SubBarTextPosition> >

        public static unsafe void DestroyVectorSubBarTextPosition(IntPtr pVectorInt) {
            // std.os with Module1.cum.
            std.os* vectorint = (std.os*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cum(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IFacadeTypes::FacBarTextPosition,std::allocator<enum CalteVik::IFacadeTypes::FacBarTextPosition> >

        public static unsafe void DestroyVectorFacBarTextPosition(IntPtr pVectorInt) {
            // std.oh with Module1.cul.
            std.oh* vectorint = (std.oh*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cul(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        // ----------------------------------------------------------------------
        // std::basic_string No Direct translation to CodeDOM possible
        // Needs a Type Translator
        // std::basic_string<char,std::char_traits<char>,std::allocator<char> >
        // ----------------------------------------------------------------------

        public static unsafe IntPtr StringToBasicString(String InString) {
            // Step one copies the managed text into a temporary ANSI buffer, which is freed
            // further down once the native object has been built from it.
            IntPtr unmanagedPointer = Marshal.StringToHGlobalAnsi(InString);
            sbyte* cstr = (sbyte*)unmanagedPointer.ToPointer();
            // Module1.@new can return null; the branch below handles that case without calling the
            // constructor routine.
            std.gq* StringMemoryPointer = (std.gq*)Module1.@new(32ul); // sizeof(std::basic_string<char>)
            // The flag tells the finally block whether the raw 32-byte block still needs
            // releasing. It is set only after bxu returns normally, so if bxu throws, the block is
            // deleted before the exception leaves this method.
            bool bConstructed = false;
            std.gq* ResultPointer;
            try {
                // On success, the pointer bxu returns, not the raw allocation, becomes the
                // method's result.
                if(StringMemoryPointer != null) {
                    ResultPointer = Module1.bxu(StringMemoryPointer, cstr);
                    bConstructed = true;
                } else {
                    // A failed allocation ends as IntPtr.Zero; the flag is still set so that the
                    // finally block does not delete a null pointer.
                    ResultPointer = null;
                    bConstructed = true;
                }
            } finally {
                // Runs only on the exception path, when bxu threw before setting the flag.
                if(!bConstructed) {
                    Module1.delete(StringMemoryPointer, 32ul);
                }
            }
            // The temporary ANSI buffer is freed only after bxu has returned, so it is still
            // readable during construction.
            Marshal.FreeHGlobal((IntPtr)cstr);
            // Wrapping a null pointer gives IntPtr.Zero, so callers can tell the failed-allocation
            // case by comparing against IntPtr.Zero.
            IntPtr p = new IntPtr(ResultPointer);
            return p;
        }

        //std::vector<char const *,std::allocator<char const *> >

        public static unsafe void DestroyStringVector(IntPtr pStringVector) {
            // Same null-check-then-teardown shape, with std.hb and Module1.bsk, for the vector of
            // char pointers.
            std.hb* StringVectorMemoryPointer = (std.hb*)pStringVector.ToPointer();
            if(StringVectorMemoryPointer != null) {
                Module1.bsk(StringVectorMemoryPointer);
                Module1.delete(StringVectorMemoryPointer, 24ul);
            }
        }

        //std::vector<std::basic_string<wchar_t,std::char_traits<wchar_t >,std::allocator<wchar_t > >,std::allocator<std::basic_string<wchar_t,std::char_traits<wchar_t >,std::allocator<wchar_t > > > >

        public static unsafe void DestroyStringVectorWide(IntPtr pStringVector) {
            // Wide-string vector teardown through std.lt and Module1.cqn, then delete with 24.
            std.lt* StringVectorMemoryPointer = (std.lt*)pStringVector.ToPointer();
            if(StringVectorMemoryPointer != null) {
                Module1.cqn(StringVectorMemoryPointer);
                Module1.delete(StringVectorMemoryPointer, 24ul);
            }
        }

        //std::vector<CalteVik::CSize<float>,std::allocator<CalteVik::CSize<float> > >

        public static unsafe void DestroyCSizeFloatVector(IntPtr pUnmanagedList) {
            // The float geometry vectors (size, rect, point, 3D point) each have their own cast
            // type and Module1 routine; this one uses std.ok and Module1.cux.
            std.ok* SizePointerList = (std.ok*)pUnmanagedList.ToPointer();
            if(SizePointerList != null) {
                Module1.cux(SizePointerList);
                Module1.delete(SizePointerList, 24ul);
            }
        }

        //std::vector<CalteVik::CRect<float>,std::allocator<CalteVik::CRect<float> > >

        public static unsafe void DestroyCRectFloatVector(IntPtr pUnmanagedList) {
            // std.nl with Module1.cuz; the local name is shared with the size variant but the
            // types differ.
            std.nl* SizePointerList = (std.nl*)pUnmanagedList.ToPointer();
            if(SizePointerList != null) {
                Module1.cuz(SizePointerList);
                Module1.delete(SizePointerList, 24ul);
            }
        }

        //std::vector<CalteVik::CPoint<float>,std::allocator<CalteVik::CPoint<float> > >

        public static unsafe void DestroyCPointFloatVector(IntPtr pUnmanagedList) {
            // std.od with Module1.cuy.
            std.od* SizePointerList = (std.od*)pUnmanagedList.ToPointer();
            if(SizePointerList != null) {
                Module1.cuy(SizePointerList);
                Module1.delete(SizePointerList, 24ul);
            }
        }

        //std::vector<CalteVik::C3DPoint<float>,std::allocator<CalteVik::C3DPoint<float> > >

        public static unsafe void DestroyC3DPointFloatVector(IntPtr pUnmanagedList) {
            // std.oq with Module1.cut.
            std.oq* SizePointerList = (std.oq*)pUnmanagedList.ToPointer();
            if(SizePointerList != null) {
                Module1.cut(SizePointerList);
                Module1.delete(SizePointerList, 24ul);
            }
        }

        //std::vector<CalteVik::CHitInfo,std::allocator<CalteVik::CHitInfo> >

        public static unsafe void DestroyCHitInfoVector(IntPtr pUnmanagedList) {
            // std.ou with Module1.cva, then delete with 24.
            std.ou* HitInfoPointerList = (std.ou*)pUnmanagedList.ToPointer();
            if(HitInfoPointerList != null) {
                Module1.cva(HitInfoPointerList);
                Module1.delete(HitInfoPointerList, 24ul);
            }
        }

        //std::vector<CalteVik::CQuantity,std::allocator<CalteVik::CQuantity> >

        public static unsafe void DestroyCQuantityVector(IntPtr pUnmanagedList) {
            // std.ms with Module1.cuv.
            std.ms* QuantityVector = (std.ms*)pUnmanagedList.ToPointer();
            if(QuantityVector != null) {
                Module1.cuv(QuantityVector);
                Module1.delete(QuantityVector, 24ul);
            }
        }

        //std::vector<CalteVik::CStringPointer,std::allocator<CalteVik::CStringPointer> >

        public static unsafe void DestroyCStringPointerVector(IntPtr pUnmanagedList) {
            // std.mq with Module1.cvb.
            std.mq* StringPointerVector = (std.mq*)pUnmanagedList.ToPointer();
            if(StringPointerVector != null) {
                Module1.cvb(StringPointerVector);
                Module1.delete(StringPointerVector, 24ul);
            }
        }

        //std::vector<std::pair<char const *,unsigned int>,std::allocator<std::pair<char const *,unsigned int> > >

        public static unsafe void DestroyStringUintVector(IntPtr pStringVector) {
            // std.oz with Module1.cuj for the vector of pointer and count pairs.
            std.oz* StringVectorMemoryPointer = (std.oz*)pStringVector.ToPointer();
            if(StringVectorMemoryPointer != null) {
                Module1.cuj(StringVectorMemoryPointer);
                Module1.delete(StringVectorMemoryPointer, 24ul);
            }
        }

        //std::vector<std::string>

        public static unsafe void DestroyStdStringVector(IntPtr pStringSet) {
            // std.gs with Module1.bsi; despite the parameter name, the table row for this method
            // is the std::vector<std::string> type.
            std.gs* StringSetMemoryPointer = (std.gs*)pStringSet.ToPointer();
            if(StringSetMemoryPointer != null) {
                Module1.bsi(StringSetMemoryPointer);
                Module1.delete(StringSetMemoryPointer, 24ul);
            }
        }

        // void 

        public static unsafe IntPtr Int64ToVoidPtrHandle(Int64 InValue) {
            // The 64-bit value is carried as-is; in a 32-bit process the IntPtr constructor throws
            // OverflowException for values outside the 32-bit range.
            IntPtr pHandle = new IntPtr(InValue);
            return pHandle;
        }

        public static unsafe void VoidPtrHandleToInt64(ref Int64 OutValue, IntPtr pUnmanagedVector) {
            // Reverse of Int64ToVoidPtrHandle: the pointer value is widened into OutValue, so a
            // round trip returns the original number.
            OutValue = (Int64)pUnmanagedVector;
        }

        /// <summary>
        /// Deliberately empty, because the handle is only a number passed through and this code
        /// allocated nothing for it.
        /// </summary>
        public static void DestroyVoidPtrHandle(IntPtr pVoidPtr) {
        }

        // QWidget

        public static unsafe IntPtr Int64ToQWidgetPtrHandle(Int64 InValue) {
            // Same pass-through as the void handle; no QWidget is created or inspected here.
            IntPtr pHandle = new IntPtr(InValue);
            return pHandle;
        }

        public static unsafe void QWidgetPtrHandleToInt64(ref Int64 OutValue, IntPtr pUnmanagedVector) {
            // Writes the raw pointer value back into OutValue, unchanged.
            OutValue = (Int64)pUnmanagedVector;
        }

        /// <summary>
        /// Empty for the same reason as DestroyVoidPtrHandle: the handle value carries no memory
        /// owned by this class.
        /// </summary>
        public static void DestroyQWidgetPtrHandle(IntPtr pQWidgetPtr) {
        }

        //CalteVik::IFontResourceSet::FontDefinition

        public static unsafe void DestroyFontDefinition(IntPtr pVoidPtr) {
            // Unlike the vector destroyers, this one makes no separate Module1.delete call.
            CalteVik.IFontResourceSet.FontDefinition* FontDefinitionMemoryPointer = (CalteVik.IFontResourceSet.FontDefinition*)pVoidPtr.ToPointer();
            if(FontDefinitionMemoryPointer != null) {
                // Module1.ctb gets the pointer plus the flag 1u as its only step; what the flag
                // selects is not shown by this code.
                Module1.ctb(FontDefinitionMemoryPointer, 1u);
            }
        }

        //std::vector<enum CalteVik::ITextRectangle::TextHorizontalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextHorizontalAlignment> >

        public static unsafe void DestroyVectorTextHorizontalAlignment(IntPtr pVectorInt) {
            // Text alignment and visibility vectors use the same teardown shape; this one uses
            // std.oi and Module1.cus.
            std.oi* vectorint = (std.oi*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cus(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::ITextRectangle::TextVerticalAlignment,std::allocator<enum CalteVik::ITextRectangle::TextVerticalAlignment> >

        public static unsafe void DestroyVectorTextVerticalAlignment(IntPtr pVectorInt) {
            // std.oe with Module1.cur.
            std.oe* vectorint = (std.oe*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cur(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::ITextRectangle::TextVisibilityInformation,std::allocator<enum CalteVik::ITextRectangle::TextVisibilityInformation> >

        public static unsafe void DestroyVectorTextVisibilityInformation(IntPtr pVectorInt) {
            // std.op with Module1.cuq.
            std.op* vectorint = (std.op*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cuq(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::ILegend::LegendObjectType,std::allocator<enum CalteVik::ILegend::LegendObjectType> >

        public static unsafe void DestroyVectorLegendObjectType(IntPtr pVectorInt) {
            // std.of with Module1.cuu, then delete with 24.
            std.of* vectorint = (std.of*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cuu(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }

        //std::vector<enum CalteVik::IFacadeTypes::FacLegendObjectType,std::allocator<enum CalteVik::IFacadeTypes::FacLegendObjectType> >

        public static unsafe void DestroyVectorFacLegendObjectType(IntPtr pVectorInt) {
            // std.om with Module1.cuk; a table row added for a new vector type needs its own
            // destroyer like this one, named exactly as in the row's DeleteMethod string.
            std.om* vectorint = (std.om*)pVectorInt.ToPointer();
            if(vectorint != null) {
                Module1.cuk(vectorint);
                Module1.delete(vectorint, 24ul);
            }
        }
    }
}
