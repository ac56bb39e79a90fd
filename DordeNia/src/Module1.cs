/*
 * Declares a native function that takes a pointer to a float rectangle.
 */
using System.Runtime.InteropServices;
partial class Module1
{
/// <summary>
/// Cdecl must match the native export, or stack cleanup goes wrong.
/// </summary>
[DllImport("ChartDisplayWfc.Net", CallingConvention = CallingConvention.Cdecl)]
public static extern unsafe void cla(global::CalteVik.CRectFloat* r);
}
