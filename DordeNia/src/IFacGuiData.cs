/*
 * Declares read and write access to a GUI data object, addressed by a sub-item index and, for
 * single values, a data index. Values come in bool, int, double and string forms, either singly or
 * as Lists. Int and double sub-items also carry min/max limits, and the double form adds a
 * resolution. Connect and Disconnect register an IFacGuiDataCallback together with an int caller
 * cookie.
 */
namespace DordeNia
{
    public interface
    IFacGuiData
    {
        /// <summary>
        /// The value parameter is named bValue in every overload, including the int, double and
        /// string ones, so the name says nothing about its type; the argument's static type picks
        /// the overload.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( int iSubItemIdx, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( int iSubItemIdx, int bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( int iSubItemIdx, double bValue, uint uDataIndex );
        /// <summary>
        /// Only the string overload passes its value by ref, so a string literal cannot be passed
        /// straight in; it must first be held in a variable.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetData( int iSubItemIdx, ref string bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<bool> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<int> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<double> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<string> vbValues );
        /// <summary>
        /// The two limit overloads differ in arity as well as type: the double form adds a
        /// resolution between the maximum and the changeable flag, so SetDataLimits(i, 0.0, 10.0,
        /// 0.5, true) binds the double form.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataLimits( int iSubItemIdx, int iValueMin, int iValueMax, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bLimitsChangeable );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool SetDataLimits( int iSubItemIdx, double dValueMin, double dValueMax, double dResolution, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool bLimitsChangeable );
        /// <summary>
        /// Limits come back only through the ref parameters; bLimitsChangeable here carries no U1
        /// attribute, unlike the by-value flag on SetDataLimits.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataLimits( int iSubItemIdx, ref int iValueMin, ref int iValueMax, ref bool bLimitsChangeable );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataLimits( int iSubItemIdx, ref double dValueMin, ref double dValueMax, ref double dResolution, ref bool bLimitsChangeable );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetData( int iSubItemIdx, ref bool bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetData( int iSubItemIdx, ref int bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetData( int iSubItemIdx, ref double bValue, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetData( int iSubItemIdx, ref string bValue, uint uDataIndex );
        /// <summary>
        /// These three return the value itself and no bool status, unlike the GetData overloads,
        /// which report a bool and deliver the value through a ref.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetBoolValue( int iSubItemIdx, uint uDataIndex );
        int GetIntValue( int iSubItemIdx, uint uDataIndex );
        double GetDoubleValue( int iSubItemIdx, uint uDataIndex );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<bool> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<int> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<double> vbValues );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetDataArray( int iSubItemIdx, ref System.Collections.Generic.List<string> vbValues );
        /// <summary>
        /// The callback goes in by ref together with iCallerCookie, and Disconnect takes the same
        /// pair; an int cookie of the same kind reappears in every IFacGuiDataCallback
        /// notification.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool Connect( ref IFacGuiDataCallback pICallback, int iCallerCookie );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool Disconnect( ref IFacGuiDataCallback pICallback, int iCallerCookie );
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)]bool GetObjectId( ref string sId );
    }
}
