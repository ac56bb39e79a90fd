namespace DordeNia {
using System.Collections.Generic;
using System.Windows.Forms;
using CalteVik;
    /// <summary>
    /// Derives from CI3DSurface but declares its own Reference field, which hides any base field of
    /// the same name. Each field can hold a different pointer.
    /// </summary>
    public class CSmartPtr_C3DSurface_I3DSurface : CI3DSurface {
        public unsafe CalteVik.I3DSurface* Reference;
        /// <summary>
        /// Overloads 0 to 4 mirror the native smart-pointer constructors: name and display, two
        /// names and display, raw CPtr, copy, and default.
        /// </summary>
        List<string> CSmartPtr_C3DSurface_I3DSurface0_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface1_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface2_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::CPtr*");
            return ParameterTypes;
        }
        List<string> CSmartPtr_C3DSurface_I3DSurface3_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("CalteVik::CSmartPtr<CalteVik::C3DSurface,CalteVik::I3DSurface>");
            return ParameterTypes;
        }
        /// <summary>
        /// An empty list stands for a call with no parameters, not an unknown signature.
        /// </summary>
        List<string> CSmartPtr_C3DSurface_I3DSurface4_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
        List<string> Create5_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        List<string> Find6_Signature() {
            var ParameterTypes = new List<string>();
            ParameterTypes.Add("char*");
            ParameterTypes.Add("CalteVik::CChartDisplay*");
            return ParameterTypes;
        }
        /// <summary>
        /// Describes the native dereference operator, which takes no arguments.
        /// </summary>
        List<string> operator__ref7_Signature() {
            var ParameterTypes = new List<string>();
            return ParameterTypes;
        }
    }
}
