/*
 * Declares the members a 3D hot-spot symbol exposes, mostly as Set/Get pairs. Resources such as
 * the symbol, line and fill styles and the token font and style are handled as string ids, and
 * modes are handled as enum values. Two accessors return the object's
 * CSmartPtr_CBaseObject_IBaseObject and CSmartPtr_CContextGroup_IContextGroup. Every bool that
 * crosses the interface carries UnmanagedType.U1, so it is marshaled as a single byte when the
 * call goes to native code.
 */
using System.Runtime.InteropServices;
namespace DordeNia
{
    public interface I3DHotSpotSymbol
    {
        CSmartPtr_CBaseObject_IBaseObject BaseObject();
        CSmartPtr_CContextGroup_IContextGroup ContextGroup();
        [return : MarshalAs (UnmanagedType.U1)] bool SetSymbolResource(string pResourceId);
        string GetSymbolResource();
        [return : MarshalAs (UnmanagedType.U1)] bool SetLineStyle(string pStyleId);
        string GetLineStyle();
        [return : MarshalAs (UnmanagedType.U1)] bool SetFillStyle(string pStyleId);
        string GetFillStyle();
        void SetRotationMode(RotationMode eRotationMode);
        RotationMode GetRotationMode();
        void SetDefaultPlane(DefaultPlane eDefaultPlane);
        DefaultPlane GetDefaultPlane();
        /// <summary>
        /// TokenText is passed by ref, unlike the other string setters, so an implementation may
        /// replace the string held in the caller's variable.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetTokenText(ref string TokenText);
        string GetTokenText();
        [return : MarshalAs (UnmanagedType.U1)] bool SetTokenFont(string pFontId);
        string GetTokenFont(); 
        [return : MarshalAs (UnmanagedType.U1)] bool SetTokenStyle(string pStyleId);
        string GetTokenStyle();
        /// <summary>
        /// Outside behaviour is addressed by an int index, and GetOutsideBehaviour reads it back
        /// with the same index.
        /// </summary>
        [return : MarshalAs (UnmanagedType.U1)] bool SetOutsideBehaviour(int iIndex, OutsideBehaviour3D eOutsideBehaviour);
        OutsideBehaviour3D GetOutsideBehaviour(int iIndex);
        void SetSymbolAlignment(SymbolAlignment eAlignment);
        SymbolAlignment GetSymbolAlignment();
        void SetAlignmentCoordinateType(CoordinateType eCoordinateType);
        CoordinateType GetAlignmentCoordinateType();
        [return : MarshalAs (UnmanagedType.U1)] bool SetUncoverFactor(int iUncoverFactor);
        int GetUncoverFactor();
        /// <summary>
        /// The U1 attribute sits on the parameter here and on the return value of GetReflection.
        /// </summary>
        void SetReflection([MarshalAs(UnmanagedType.U1)] bool bReflection);
        [return: MarshalAs(UnmanagedType.U1)]
        bool GetReflection();
        void SetHitId(int iHitId);
        int GetHitId();
    }
}
