using System;
using System.Collections.Generic;

namespace DordeNia
{
    public partial class CI3DCoordinateSystem : CWrapperHelper, DordeNia.I3DCoordinateSystem
    {
        // the unmanaged reference pointer for this wrapper object
        public unsafe CalteVik.I3DCoordinateSystem* Reference;
        // constructor
        public unsafe CI3DCoordinateSystem()
        {
            // Leaves Reference null, so SetIFReference must supply a pointer before any member
            // reaches the native object. Assigning null cannot throw, so Dispose(true) is never
            // reached from this constructor.
            bool ok = false;
            try
            {
                this.Reference = null;
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystem(System.IntPtr Arg)
        {
            // Stores Arg's pointer as-is, with no copy and no null check. The native object must
            // stay valid while this wrapper uses it, and IntPtr.Zero gives a null Reference.
            bool ok = false;
            try
            {
                this.Reference = (CalteVik.I3DCoordinateSystem*)Arg.ToPointer();
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        // constructor
        public unsafe CI3DCoordinateSystem(CalteVik.I3DCoordinateSystem* Arg)
        {
            // Same as the IntPtr overload, but takes the typed pointer directly.
            bool ok = false;
            try
            {
                this.Reference = Arg;
                ok = true;
            }
            finally
            {
                if (!ok)
                {
                    Dispose(true);
                }
            }

        }
        /// <summary>
        /// Swaps the stored pointer only. Nothing is called on the previous pointer, and a null Arg
        /// is accepted.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.I3DCoordinateSystem* Arg)
        {
            this.Reference = (CalteVik.I3DCoordinateSystem*)Arg;
        }
        /// <summary>
        /// These lists give each interface member's native parameter types in call order. An empty
        /// list means no parameters, and the suffix separates overloads.
        /// </summary>
        private System.Collections.Generic.List<string> BaseObject0_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> CoordinateSystem1_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        private System.Collections.Generic.List<string> SetDiagramArea2_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("char*");
            return ret;
        }
        private System.Collections.Generic.List<string> GetDiagramArea3_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            return ret;
        }
        /// <summary>
        /// Four ints, told apart only by position.
        /// </summary>
        private System.Collections.Generic.List<string> GetDiagramAreaGeometry4_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("int");
            ret.Add("int");
            ret.Add("int");
            return ret;
        }
        private System.Collections.Generic.List<string> SetScale5_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("char*");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScale6_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            return ret;
        }
        private System.Collections.Generic.List<string> SetScaleAspectRatio7_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScaleAspectRatio8_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("float");
            ret.Add("float");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> SetLocalModelMatrix9_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetLocalModelMatrix10_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C4DMatrix<float>");
            return ret;
        }
        /// <summary>
        /// This 3D variant takes a pair of C3DPoint&lt;double&gt;, while the two World variants
        /// below take C3DPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetViewportBackFront3D11_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<double>");
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetViewportWorld12_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetViewportBackFrontWorld13_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        /// <summary>
        /// GetPosition14 and GetPosition15 share the three doubles and the trailing
        /// CPoint&lt;float&gt;. Only 14 has three ScaleType entries between them.
        /// </summary>
        private System.Collections.Generic.List<string> GetPosition14_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetPosition15_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        /// <summary>
        /// Same as GetPosition14, plus a CoordinateType just before the CPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetPositionScaled16_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::CoordinateType");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetPositionFromWorld17_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::CPoint<float>");
            return ret;
        }
        /// <summary>
        /// GetWorldCoordinate18 and GetWorldCoordinate19 differ only by the ScaleType between the
        /// double and the float.
        /// </summary>
        private System.Collections.Generic.List<string> GetWorldCoordinate18_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetWorldCoordinate19_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("double");
            ret.Add("float");
            return ret;
        }
        private System.Collections.Generic.List<string> GetWorldCoordinates20_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        /// <summary>
        /// Same shape as GetPositionScaled16, but it ends in C3DPoint&lt;float&gt; instead of
        /// CPoint&lt;float&gt;.
        /// </summary>
        private System.Collections.Generic.List<string> GetWorldCoordinatesScaled21_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("double");
            ret.Add("double");
            ret.Add("double");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::ScaleType");
            ret.Add("CalteVik::ICoreTypes::CoordinateType");
            ret.Add("CalteVik::C3DPoint<float>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetValueFromWorld22_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            ret.Add("float");
            ret.Add("double");
            return ret;
        }
        /// <summary>
        /// Takes one C3DPoint&lt;float&gt; and one C3DPoint&lt;double&gt;. The single-value
        /// GetValueFromWorld22 uses int, float and double instead.
        /// </summary>
        private System.Collections.Generic.List<string> GetValuesFromWorld23_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("CalteVik::C3DPoint<float>");
            ret.Add("CalteVik::C3DPoint<double>");
            return ret;
        }
        private System.Collections.Generic.List<string> GetScaleOrientation3D24_Signature()
        {
            System.Collections.Generic.List<string> ret = new System.Collections.Generic.List<string>();
            ret.Add("int");
            return ret;
        }
    }
}
