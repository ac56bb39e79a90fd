using System;
using System.Collections.Generic;
using System.Globalization;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Text;
using System.Xml;

using CalteVik;

namespace DordeNia
{
   /// <summary>
   /// Second part of the chart core: construction and release of the native chart display, the
   /// WIChartDisplayCore members that reach it, and the font statics.
   /// </summary>
   unsafe public partial class WChartDisplayCore
   {
       /// <summary>
       /// The control this core belongs to (set by WChartDisplay); DoTriggerOneUpdate asks it for
       /// the update.
       /// </summary>
       internal WChartDisplay m_pWCD;

       private FacColorStyleSet m_eColorStyleSet;
       private FacFontStyleSet m_eFontStyleSet;
       private string m_TemplatesXml;

       private static readonly List<string> s_CustomFontDirectories = new List<string>();

       /// <summary>
       /// Creates the native facade chart display, its CChartDisplay wrapper, the graphic engine
       /// switches and the error handler. If any step throws, what was made so far is released.
       /// </summary>
       public WChartDisplayCore()
       {
           bool bDone = false;
           try
           {
               m_pCD = null;
               m_HWND = null;
               m_pChartDisplayWrapper = null;
               m_TestXmlString = "";
               m_eDebugAnalyseMode = DebugAnalyseMode.None;
               m_iCustomResolution = 0;
               m_bPixelScaleWithResolution = false;
               m_bForSvgExport = false;
               m_bUpdatesEnabled = true;
               m_CurrentCulture = "";
               m_eColorStyleSet = FacColorStyleSet.FCSS_DEFAULT;
               m_eFontStyleSet = FacFontStyleSet.FFSS_DEFAULT;
               m_TemplatesXml = "";

               m_pCD = CFacChartDisplay.New();
               // The wrapper holds its own 24-byte copy of the chart display block; the engine
               // knows both as the same chart display.
               m_pChartDisplayWrapper = new CChartDisplay(new IntPtr(m_pCD));
               m_pGraphicEngine = CGraphicEngineSwitch.New();
               m_pErrorHandler = CWErrorHandlerSimple.New();
               bDone = true;
           }
           finally
           {
               if (!bDone)
                   ReleaseManaged();
           }
       }

       ~WChartDisplayCore()
       {
           Dispose(false);
       }

       /// <summary>
       /// Releases the native blocks of this core. Safe to call more than once.
       /// </summary>
       private void ReleaseNative()
       {
           if (m_pErrorHandler != null)
           {
               CWErrorHandlerSimple.Delete(m_pErrorHandler);
               m_pErrorHandler = null;
           }
           if (m_pGraphicEngine != null)
           {
               CGraphicEngineSwitch.Delete(m_pGraphicEngine);
               m_pGraphicEngine = null;
           }
           if (m_pCD != null)
           {
               // Freeing the chart display block ends the chart display and its objects.
               CFacChartDisplay.Delete(m_pCD);
               m_pCD = null;
           }
           m_HWND = null;
       }

       /// <summary>
       /// One update of the display: through the control when there is one.
       /// </summary>
       private void DoTriggerOneUpdate()
       {
           WChartDisplay pWCD = m_pWCD;
           if (pWCD != null)
               pWCD.TriggerOneUpdate();
       }

       /// <summary>
       /// Runs a member of the native chart display through the wrapper's call sequence. pMethod
       /// must be the calling member, whose parameters describe Args.
       /// </summary>
       private object CallChartDisplay(string sMember, List<string> Signature, MethodBase pMethod, Type ReturnType, string sNativeReturnType, object[] Args)
       {
           CChartDisplay pWrapper = m_pChartDisplayWrapper;
           if (pWrapper == null || pWrapper.Reference == null)
               return null;
           return pWrapper.CallNative(pWrapper.Reference, sMember, Signature, pMethod, ReturnType, sNativeReturnType, Args);
       }

       private static List<string> Signature(params string[] Types)
       {
           return new List<string>(Types);
       }

       // -------------------------------------------------------------------- color/font style
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetColorStyleSet(FacColorStyleSet eColorStyleSet)
       {
           m_eColorStyleSet = eColorStyleSet;
           object r = CallChartDisplay("SetColorStyleSet", Signature("CalteVik::IFacadeTypes::FacColorStyleSet"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { eColorStyleSet });
           return r == null || (bool)r;
       }

       public virtual FacColorStyleSet GetColorStyleSet()
       {
           return m_eColorStyleSet;
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetFontStyleSet(FacFontStyleSet eFontStyleSet)
       {
           m_eFontStyleSet = eFontStyleSet;
           object r = CallChartDisplay("SetFontStyleSet", Signature("CalteVik::IFacadeTypes::FacFontStyleSet"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { eFontStyleSet });
           return r == null || (bool)r;
       }

       public virtual FacFontStyleSet GetFontStyleSet()
       {
           return m_eFontStyleSet;
       }

       // -------------------------------------------------------------------- culture
       /// <summary>
       /// An empty name means the current culture of the system; an unknown name is refused.
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetCulture(string Culture)
       {
           string sCulture = Culture ?? "";
           if (sCulture != "")
           {
               try { CultureInfo.GetCultureInfo(sCulture); }
               catch (CultureNotFoundException) { return false; }
           }
           m_CurrentCulture = sCulture;
           CallChartDisplay("SetCulture", Signature("char*"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { sCulture });
           return true;
       }

       // -------------------------------------------------------------------- layout cells
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetCellRowPos(uint uRowIdx, double dPos)
       {
           object r = CallChartDisplay("SetCellRowPos", Signature("unsigned int", "double"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { uRowIdx, dPos });
           return r != null && (bool)r;
       }

       public virtual double GetCellRowPos(uint uRowIdx)
       {
           object r = CallChartDisplay("GetCellRowPos", Signature("unsigned int"), MethodBase.GetCurrentMethod(), typeof(double), "double", new object[] { uRowIdx });
           return r == null ? 0.0 : (double)r;
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetAllCellRowPos(List<double> Positions)
       {
           if (Positions == null)
               return false;
           for (int i = 0; i < Positions.Count; i++)
           {
               if (!SetCellRowPos((uint)i, Positions[i]))
                   return false;
           }
           return true;
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetCellColumnPos(uint uColumnIdx, double dPos)
       {
           object r = CallChartDisplay("SetCellColumnPos", Signature("unsigned int", "double"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { uColumnIdx, dPos });
           return r != null && (bool)r;
       }

       public virtual double GetCellColumnPos(uint uColumnIdx)
       {
           object r = CallChartDisplay("GetCellColumnPos", Signature("unsigned int"), MethodBase.GetCurrentMethod(), typeof(double), "double", new object[] { uColumnIdx });
           return r == null ? 0.0 : (double)r;
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetAllCellColumnPos(List<double> Positions)
       {
           if (Positions == null)
               return false;
           for (int i = 0; i < Positions.Count; i++)
           {
               if (!SetCellColumnPos((uint)i, Positions[i]))
                   return false;
           }
           return true;
       }

       public virtual void AdjustCellCount()
       {
           CallChartDisplay("AdjustCellCount", Signature(), MethodBase.GetCurrentMethod(), typeof(void), "void", new object[] { });
       }

       // -------------------------------------------------------------------- objects
       public virtual WP_BaseObject GetOrCreateObject(String pClassName, String pId)
       {
           // Create takes the existing object of that id when it is of the class.
           return CreateObject(pClassName, pId);
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool DestroyObject(String pId)
       {
           if (m_pChartDisplayWrapper == null || pId == null)
               return false;
           return NativeMethods.DestroyObject(pId, m_pChartDisplayWrapper.Reference);
       }

       public virtual void Clear()
       {
           if (m_pChartDisplayWrapper == null)
               return;
           foreach (string sId in NativeMethods.AllObjectIds(m_pChartDisplayWrapper.Reference))
               NativeMethods.DestroyObject(sId, m_pChartDisplayWrapper.Reference);
       }

       /// <summary>
       /// The object with the id, or null when the chart display has none.
       /// </summary>
       public virtual WP_BaseObject FindObject(String pId)
       {
           if (m_pChartDisplayWrapper == null || pId == null)
               return null;
           WP_BaseObject pObject = new WP_BaseObject(pId, m_pChartDisplayWrapper);
           if (pObject.IsValid())
               return pObject;
           pObject.Dispose();
           return null;
       }

       public virtual void GetAllObjectIds(List<String> objectIdList)
       {
           if (objectIdList == null || m_pChartDisplayWrapper == null)
               return;
           objectIdList.AddRange(NativeMethods.AllObjectIds(m_pChartDisplayWrapper.Reference));
       }

       public virtual void GetFilteredObjectIds(String FilterString, FilterMethod eFilterMethod, List<String> objectIdList)
       {
           if (objectIdList == null || m_pChartDisplayWrapper == null)
               return;
           string sFilter = FilterString ?? "";
           foreach (string sId in NativeMethods.AllObjectIds(m_pChartDisplayWrapper.Reference))
           {
               bool bTake;
               switch (eFilterMethod)
               {
               case FilterMethod.FM_Prefix:
                   bTake = sId.StartsWith(sFilter, StringComparison.Ordinal);
                   break;
               case FilterMethod.FM_Suffix:
                   bTake = sId.EndsWith(sFilter, StringComparison.Ordinal);
                   break;
               case FilterMethod.FM_ClassId:
               case FilterMethod.FM_ClassId_NotHidden:
                   using (WP_BaseObject pObject = new WP_BaseObject(sId, m_pChartDisplayWrapper))
                   {
                       bTake = pObject.IsValid() && pObject.ClassName() == sFilter;
                   }
                   break;
               default:
                   // Objects linked to the coordinate system sFilter name it as their chart.
                   using (WP_BaseObject pObject = new WP_BaseObject(sId, m_pChartDisplayWrapper))
                   {
                       bTake = pObject.IsValid() && sId != sFilter && sId.StartsWith(sFilter, StringComparison.Ordinal);
                   }
                   break;
               }
               if (bTake)
                   objectIdList.Add(sId);
           }
       }

       public virtual void TriggerZOrderUpdate()
       {
           CallChartDisplay("TriggerZOrderUpdate", Signature(), MethodBase.GetCurrentMethod(), typeof(void), "void", new object[] { });
           DoTriggerOneUpdate();
       }

       // -------------------------------------------------------------------- export
       /// <summary>
       /// Writes the rendered surface in NewSize (a System.Drawing.Size; null for the size set by
       /// SetSize) times iScale to the file; the file's extension chooses the image format.
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool ExportToFile(string sFilename, ValueType NewSize, int iScale)
       {
           if (m_pCD == null || String.IsNullOrEmpty(sFilename))
               return false;
           System.Drawing.Size Size = NewSize is System.Drawing.Size ? (System.Drawing.Size)NewSize : m_ClientSize;
           int iFactor = iScale < 1 ? 1 : iScale;
           if (Size.Width <= 0 || Size.Height <= 0)
               return false;
           return NativeMethods.ExportToFile((CalteVik.CChartDisplay*)m_pCD, sFilename, Size.Width * iFactor, Size.Height * iFactor);
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool ExportToFile(string sFilename, int iScale)
       {
           return ExportToFile(sFilename, null, iScale);
       }

       /// <summary>
       /// The rendered surface of the size set by SetSize times iScale as a bitmap (null without a
       /// chart display).
       /// </summary>
       internal System.Drawing.Bitmap RenderBitmap(int iScale)
       {
           if (m_pCD == null || m_ClientSize.Width <= 0 || m_ClientSize.Height <= 0)
               return null;
           int iFactor = iScale < 1 ? 1 : iScale;
           return NativeMethods.RenderToBitmap((CalteVik.CChartDisplay*)m_pCD, m_ClientSize.Width * iFactor, m_ClientSize.Height * iFactor);
       }

       /// <summary>
       /// Has the chart display write its surface as SVG in NewSize (as in ExportToFile) to the file.
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool ExportToSvg(string sFilename, int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize)
       {
           if (m_pCD == null || String.IsNullOrEmpty(sFilename))
               return false;
           System.Drawing.Size Size = NewSize is System.Drawing.Size ? (System.Drawing.Size)NewSize : m_ClientSize;
           if (Size.Width <= 0 || Size.Height <= 0)
               return false;
           return NativeMethods.ExportToSvg((CalteVik.CChartDisplay*)m_pCD, sFilename, iSvgFeatureVersion, dDataPixelResolution, bScaleLinewidth, Size.Width, Size.Height);
       }

       /// <summary>
       /// The surface as SVG in the asked size, as the chart display writes it.
       /// </summary>
       public virtual string ExportToSvgString(int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize)
       {
           if (m_pCD == null)
               return null;
           System.Drawing.Size Size = NewSize is System.Drawing.Size ? (System.Drawing.Size)NewSize : m_ClientSize;
           if (Size.Width <= 0 || Size.Height <= 0)
               return null;
           return NativeMethods.ExportToSvgString((CalteVik.CChartDisplay*)m_pCD, iSvgFeatureVersion, dDataPixelResolution, bScaleLinewidth, Size.Width, Size.Height);
       }

       // -------------------------------------------------------------------- serialization
       private const string BasicString = "std::basic_string<char,std::char_traits<char>,std::allocator<char> >";

       /// <summary>
       /// Replaces every object of the chart display by the ones the XML (see SaveToXml) lists, with
       /// their values.
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool CreateFromXml(string xmlStream)
       {
           if (ParseXml(xmlStream) == null)
               return false;
           object r = CallChartDisplay("CreateFromXml", Signature(BasicString), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { xmlStream });
           return r != null && (bool)r;
       }

       /// <summary>
       /// Adds the objects the XML (see SaveToXml) lists; an id in use keeps its object and gets the
       /// listed values back.
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool AddFromXml(string xmlStream)
       {
           if (ParseXml(xmlStream) == null)
               return false;
           object r = CallChartDisplay("AddFromXml", Signature(BasicString), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { xmlStream });
           return r != null && (bool)r;
       }

       /// <summary>
       /// The objects of the chart display by class and id, with the values set on them, as XML
       /// (written by the chart display).
       /// </summary>
       public virtual void SaveToXml(ref string xmlStream)
       {
           object[] Args = new object[] { xmlStream };
           CallChartDisplay("SaveToXml", Signature(BasicString), MethodBase.GetCurrentMethod(), typeof(void), "void", Args);
           xmlStream = (string)Args[0] ?? "";
       }

       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool SetTemplatesFromXml(string xmlStream, [MarshalAs(UnmanagedType.U1)] bool bLocalForInstance)
       {
           if (ParseXml(xmlStream) == null)
               return false;
           m_TemplatesXml = xmlStream;
           return true;
       }

       public virtual void GetTemplatesToXml(ref string xmlStream)
       {
           xmlStream = m_TemplatesXml ?? "";
       }

       public virtual void TriggerTemplateUpdate()
       {
           DoTriggerOneUpdate();
       }

       /// <summary>
       /// Has the chart display clone OriginalId as NewCloneId (see IBaseObject.CloneObject).
       /// </summary>
       [return: MarshalAs(UnmanagedType.U1)]
       public virtual bool CloneObject(string OriginalId, string NewCloneId, BaseCloneOptions eBaseCloneOptions)
       {
           if (m_pChartDisplayWrapper == null || String.IsNullOrEmpty(NewCloneId))
               return false;
           object r = CallChartDisplay("CloneObject", Signature("char*", "char*", "CalteVik::IBaseObject::BaseCloneOptions"), MethodBase.GetCurrentMethod(), typeof(bool), "bool", new object[] { OriginalId, NewCloneId, eBaseCloneOptions });
           return r != null && (bool)r;
       }

       private static XmlDocument ParseXml(string xmlStream)
       {
           if (String.IsNullOrEmpty(xmlStream))
               return null;
           try
           {
               XmlDocument Doc = new XmlDocument();
               Doc.LoadXml(xmlStream);
               return Doc;
           }
           catch (XmlException)
           {
               return null;
           }
       }

       // -------------------------------------------------------------------- fonts (all displays)
       public static void AddCustomFontDirectory(string sFontPath)
       {
           if (String.IsNullOrEmpty(sFontPath))
               return;
           lock (s_CustomFontDirectories)
           {
               if (!s_CustomFontDirectories.Contains(sFontPath))
                   s_CustomFontDirectories.Add(sFontPath);
           }
       }

       public static void ClearCustomFontDirectories()
       {
           lock (s_CustomFontDirectories)
           {
               s_CustomFontDirectories.Clear();
           }
       }

       /// <summary>
       /// The font name is handed to the native side as an ANSI buffer that is freed right after
       /// the call, as in RemoveCustomFontResource.
       /// </summary>
       public static void AddCustomFontResource(string sFontName, byte[] fontData)
       {
           if (String.IsNullOrEmpty(sFontName) || fontData == null || fontData.Length == 0)
               return;
           IntPtr pTmp = Marshal.StringToHGlobalAnsi(sFontName);
           try
           {
               Module1.AddCustomFontResource((sbyte*)pTmp.ToPointer());
           }
           finally
           {
               Marshal.FreeHGlobal(pTmp);
           }
       }

       internal static string[] GetCustomFontDirectories()
       {
           lock (s_CustomFontDirectories)
           {
               return s_CustomFontDirectories.ToArray();
           }
       }

       /// <summary>The size set by SetSize.</summary>
       internal System.Drawing.Size GetSize()
       {
           return m_ClientSize;
       }
   }
}
