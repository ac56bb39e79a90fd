/*
 * Wraps a native chart display for managed callers. It holds raw pointers to the native display,
 * its window, its graphic engine and its error handler, next to a managed CChartDisplay wrapper
 * that backs object creation, validation and the object manager. Rendering settings are cached in
 * fields and sent to native code only when they change and the native display pointer exists.
 * Disposal releases the managed wrapper before native resources, or only native resources when not
 * disposing.
 */
using System;

using CalteVik;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Text;
using System.Runtime.ExceptionServices;

namespace DordeNia
{
   unsafe public partial class WChartDisplayCore :WIChartDisplayCore, IDisposable
    
   {
       /// <summary>
       /// Native display pointer; settings changes are forwarded only while it is non-null,
       /// otherwise they just update the cached fields.
       /// </summary>
       unsafe internal CFacChartDisplay* m_pCD;  //pointer to cd
       unsafe internal HWND__* m_HWND;
       /// <summary>
       /// Managed wrapper behind object creation, validation and the object manager; ReleaseManaged
       /// nulls it, after which ObjectManager returns null.
       /// </summary>
       internal CChartDisplay m_pChartDisplayWrapper;

       internal string m_TestXmlString;                            //XmlTestFile
       internal DebugAnalyseMode m_eDebugAnalyseMode;               //TrackerStops         
       /// <summary>
       /// Cached so that SetPixelScaleWithResolution can resend it, because both settings always
       /// travel together in the one native call.
       /// </summary>
       internal int m_iCustomResolution;                           //CustomRenderingResolution
       internal bool m_bPixelScaleWithResolution;                  
       internal bool m_bForSvgExport;

       /// <summary>
       /// The text antialiasing and kerning setters do nothing while this is null.
       /// </summary>
       unsafe internal CGraphicEngineSwitch* m_pGraphicEngine;

       private bool m_bUpdatesEnabled;
       private unsafe CWErrorHandlerSimple* m_pErrorHandler;

        public virtual String GetCulture()
            {
                return m_CurrentCulture;
            }
          /// <summary>
          /// Each call builds a new object bound to the same managed display wrapper; it is not
          /// disposed here, so the caller takes it over.
          /// </summary>
          public virtual WP_BaseObject CreateObject (String pClassName, String pId){
            return  new WP_BaseObject (pClassName, pId, m_pChartDisplayWrapper);
         } // CreateObject Method

         [return: MarshalAs(UnmanagedType.U1)]
         public virtual bool IsValidObject(String pId){
            // The temporary object exists only to ask IsValid; the using block disposes it before
            // the result leaves the method.
            using (var pTmp = new WP_BaseObject(pId, this.m_pChartDisplayWrapper) ) {
              return pTmp.IsValid();
            }
         } // IsValid Method
         
         public virtual IObjectManagement ObjectManager(){
             if (m_pChartDisplayWrapper == null) {return null;}
             else                                {return m_pChartDisplayWrapper.ObjectManager();}
           }  

          public void DoOneUpdate() { DoTriggerOneUpdate(); }

          public virtual void SetEnableTextAntialiasing([MarshalAs(UnmanagedType.U1)]bool bEnable)
          {
              if (this.m_pGraphicEngine != null)
                Module1.GraphicEngineSetEnableTextAntialiasing(this.m_pGraphicEngine, bEnable);     
           }
        
          public virtual void SetEnableTextKerning([MarshalAs(UnmanagedType.U1)]bool bEnable)
          {
              if (this.m_pGraphicEngine != null)
                Module1.GraphicEngineSetEnableTextKerning(this.m_pGraphicEngine, bEnable);     
          }
          public unsafe static void RemoveCustomFontResource(string sFontName)
          {
              sbyte* sFontName_sbyte;
              // The name is copied as ANSI bytes into unmanaged memory so the native call can take
              // a char pointer; the block is freed right after the call.
              IntPtr pTmp = Marshal.StringToHGlobalAnsi(sFontName);
              sFontName_sbyte= (sbyte*)pTmp.ToPointer();
              Module1.RemoveCustomFontResource(sFontName_sbyte);
              // Rebuilds the IntPtr from the same pointer, so this frees exactly the block
              // allocated above.
              IntPtr handletofree = new IntPtr(sFontName_sbyte);
              Marshal.FreeHGlobal(handletofree);

          }

          public virtual void SetCustomResolution(int iResolution)
          {
              // Unchanged values skip the native call; from 96 to 150 it stores 150 and sends
              // (150, current pixel-scale flag) to the display.
              if (iResolution != m_iCustomResolution)
              {
                  m_iCustomResolution = iResolution;
                  if (m_pCD != null) {Module1.SetCustomRenderingResolution((CalteVik.CChartDisplay*) m_pCD, iResolution, m_bPixelScaleWithResolution);}
              }
          }
   
          public virtual int GetCustomResolution() {return m_iCustomResolution;}

          public virtual void SetPixelScaleWithResolution([MarshalAs(UnmanagedType.U1)]bool bPixelScaleWithResolution) {
             // Resends the cached resolution with the new flag, since the native setter takes both
             // values at once.
             if ((m_bPixelScaleWithResolution != bPixelScaleWithResolution))
             {
                 m_bPixelScaleWithResolution = bPixelScaleWithResolution;
                 if (m_pCD != null) { Module1.SetCustomRenderingResolution((CalteVik.CChartDisplay*) m_pCD, m_iCustomResolution, bPixelScaleWithResolution); }
             }
         }

          /// <summary>
          /// U1 marshals the bool as a single byte.
          /// </summary>
          [return: MarshalAs(UnmanagedType.U1)]
          public virtual bool GetPixelScaleWithResolution()
          {
              return m_bPixelScaleWithResolution;
          }


          public virtual DebugAnalyseMode DebugAnalyse
          {
              get
              {
                  return m_eDebugAnalyseMode;
              }
              set
              {
                  m_eDebugAnalyseMode = value;
              }
          }
 
          public virtual void SetSize(System.ValueType NewSize)

          {
              // Unboxes to Size; any other boxed type throws InvalidCastException. Only the cached
              // size changes; nothing is sent to the display here.
              m_ClientSize = (Size)NewSize;
          }

          public virtual String GetTestXmlString(){
            // A null test string comes back as empty, so callers never see null.
            return  m_TestXmlString == null? "" : m_TestXmlString;
          }


          unsafe public static implicit operator CChartDisplay(WChartDisplayCore  obj)
          {
             // Hands out the managed wrapper itself, which is null once ReleaseManaged has run.
             return obj.m_pChartDisplayWrapper ;

          }

          private void ReleaseManaged()
          {
             // The wrapper goes first, then native resources; the null check makes a repeated call
             // skip the wrapper.
             if (m_pChartDisplayWrapper != null){ 
               m_pChartDisplayWrapper.Dispose();
               m_pChartDisplayWrapper = null;
             } 
             ReleaseNative();
         }

         unsafe internal CalteVik.IErrorCallback* GetErrorHandler()
         {
           return (CalteVik.IErrorCallback*) m_pErrorHandler;
         }
          /// <summary>
          /// A_0 true means explicit disposal and releases both the managed wrapper and native
          /// resources; false releases only native resources, since other managed objects may
          /// already be gone.
          /// </summary>
          [HandleProcessCorruptedStateExceptions]
         protected virtual void Dispose([MarshalAs(UnmanagedType.U1)]bool A_0)
         {
           if (A_0)
           {
                 ReleaseManaged();
           }
           else
           {
               ReleaseNative();
            }
         }

         public void Dispose(){
             Dispose(true);
             // Finalization is suppressed because everything has already been released.
             GC.SuppressFinalize(this);
         }
        private String m_CurrentCulture;
        private System.Drawing.Size m_ClientSize;
  }
}
