/*
 * Declares the contract a chart core exposes: color and font style sets, culture, grid row and
 * column positions, creating and looking up objects by class name and string id, text and
 * resolution settings, raster and SVG export, XML serialization and templates, cloning, sizing and
 * a debug mode. It holds no state or logic of its own, so every behavior comes from the
 * implementing class.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using DordeNia;

namespace DordeNia
{
    /// <summary>
    /// Contract of the chart core. The class-name and fixed object, style, font and layer id
    /// constants live in WChartDisplay (WChartDisplay.CLASS_CScale, WChartDisplay.WFAC_LEGEND...):
    /// net48 cannot hold constants in an interface. The MarshalAs attributes only take effect when
    /// a call crosses into unmanaged code.
    /// </summary>
    public interface WIChartDisplayCore
    {
        #region internal functions

        //color/font style
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetColorStyleSet(FacColorStyleSet eColorStyleSet);
        FacColorStyleSet GetColorStyleSet();

        [return: MarshalAs(UnmanagedType.U1)]
        bool SetFontStyleSet(FacFontStyleSet eFontStyleSet);
        FacFontStyleSet GetFontStyleSet();

        //culture
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCulture(string Culture);
        string GetCulture();

        // rows and columns size
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellRowPos(uint uRowIdx, double dPos);
        double GetCellRowPos(uint uRowIdx);
        /// <summary>
        /// Sets every row position in one call, beside the per-index setter above; the signature
        /// leaves open what happens when the list length differs from the row count.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAllCellRowPos(List<double> Positions);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetCellColumnPos(uint uColumnIdx, double dPos);
        double GetCellColumnPos(uint uColumnIdx);
        [return: MarshalAs(UnmanagedType.U1)]
        bool SetAllCellColumnPos(List<double> Positions);
        void AdjustCellCount();


        // objects
        WP_BaseObject CreateObject(string pClassName, string pId);
        WP_BaseObject GetOrCreateObject(string pClassName, string pId);
        /// <summary>
        /// Objects are keyed by string id alone: destroying, finding and checking validity take
        /// only the id, not the class name.
        /// </summary>
        [return: MarshalAs(UnmanagedType.U1)]
        bool DestroyObject(string pId);
        void Clear();
        WP_BaseObject FindObject(string pId);
        [return: MarshalAs(UnmanagedType.U1)]
        bool IsValidObject(string pId);


        /// <summary>
        /// Ids are written into a list the caller supplies rather than returned, so the caller owns
        /// it; whether it is cleared first is up to the implementation.
        /// </summary>
        void GetAllObjectIds(List<string> objectIdList);
        /// <summary>
        /// How FilterString is matched against ids is selected by eFilterMethod.
        /// </summary>
        void GetFilteredObjectIds(string FilterString, FilterMethod eFilterMethod, List<string> objectIdList);

        // object manager
        IObjectManagement ObjectManager();

        void TriggerZOrderUpdate();

        // setter
        void SetEnableTextAntialiasing([MarshalAs(UnmanagedType.U1)] bool bEnable);
        void SetEnableTextKerning([MarshalAs(UnmanagedType.U1)] bool bEnable);
        void SetCustomResolution(int iResolution);
        int GetCustomResolution();
        void SetPixelScaleWithResolution([MarshalAs(UnmanagedType.U1)] bool bPixelScaleWithResolution);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetPixelScaleWithResolution();

        // export function
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToFile(string sFilename, ValueType NewSize, int iScale);
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToFile(string sFilename, int iScale);
        [return: MarshalAs(UnmanagedType.U1)]
        bool ExportToSvg(string sFilename, int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize);
        /// <summary>
        /// Takes the same arguments as ExportToSvg minus the file name and returns the SVG as a
        /// string instead of a success flag.
        /// </summary>
        string ExportToSvgString(int iSvgFeatureVersion, double dDataPixelResolution, [MarshalAs(UnmanagedType.U1)] bool bScaleLinewidth, ValueType NewSize);


				// serialization
				[return: MarshalAs(UnmanagedType.U1)]
				bool CreateFromXml(string xmlStream);
				[return: MarshalAs(UnmanagedType.U1)]
				bool AddFromXml(string xmlStream);
				/// <summary>
				/// The XML comes back through the ref parameter, replacing the caller's string
				/// variable; GetTemplatesToXml returns its result the same way.
				/// </summary>
				void SaveToXml(ref string xmlStream);
				[return: MarshalAs(UnmanagedType.U1)]
				bool SetTemplatesFromXml(string xmlStream, [MarshalAs(UnmanagedType.U1)] bool bLocalForInstance);

				void GetTemplatesToXml(ref string xmlStream);
				void TriggerTemplateUpdate();

				// simple methods
				[return: MarshalAs(UnmanagedType.U1)]
				bool CloneObject(string OriginalId, string NewCloneId, BaseCloneOptions eBaseCloneOptions);

        // properties
        DebugAnalyseMode DebugAnalyse { get; set; }
        void SetSize(ValueType NewSize);
        string GetTestXmlString();

        #endregion
    }
}
