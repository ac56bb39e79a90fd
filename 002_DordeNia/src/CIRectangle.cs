using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.IRectangle pointer. Each *_Signature method returns the native parameter
    /// types of one method as text, in parameter order. An empty list means the method takes no
    /// parameters.
    /// </summary>
    public class CIRectangle : CWrapperHelper, IRectangle {
        public unsafe CalteVik.IRectangle* Reference;
        /// <summary>
        /// Starts with a null native pointer. Nothing can be reached through this wrapper until
        /// SetIFReference supplies a pointer.
        /// </summary>
        public unsafe CIRectangle() {
            // The flag is set only after the assignment completes, so the finally block disposes
            // the base only when the try body throws first.
            bool mustDispose = false;
            try {
                this.Reference = (CalteVik.IRectangle*)0;
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// IntPtr.Zero yields a null Reference, the same state the parameterless constructor
        /// leaves.
        /// </summary>
        public unsafe CIRectangle(IntPtr Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = (CalteVik.IRectangle*)Arg.ToPointer();
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        public unsafe CIRectangle(CalteVik.IRectangle* Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = Arg;
                mustDispose = true;
            }
            finally { 
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Only overwrites the pointer; the object held before is neither released nor disposed
        /// here.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IRectangle* Arg) { this.Reference = Arg; }

        // IFBaseObject IFContextGroup IFDisplayObject IFLayoutableObject 
        private List<String> BaseObject0_Signature() { return new List< String >(); }

        private List<String> ContextGroup1_Signature() { return new List< String >(); }

        private List<String> DisplayObject2_Signature() { return new List< String >(); }

        private List<String> LayoutableObject3_Signature() { return new List< String >(); }

        /// <summary>
        /// Each call builds a new list, so a caller may change the result without affecting later
        /// calls.
        /// </summary>
        private List<String> SetFillStyle4_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetFillStyle5_Signature() { return new List< String >(); }

        private List<String> SetBorderStyle6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetBorderStyle7_Signature() { return new List< String >(); }

        /// <summary>
        /// The four edge setters each take one double, while the matching Value getters take no
        /// parameters.
        /// </summary>
        private List<String> SetValueLeft8_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueTop9_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueRight10_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> SetValueBottom11_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("double");
            return arguments; 
        }

        private List<String> ValueLeft12_Signature() { return new List< String >(); }

        private List<String> ValueRight13_Signature() { return new List< String >(); }

        private List<String> ValueTop14_Signature() { return new List< String >(); }

        private List<String> ValueBottom15_Signature() { return new List< String >(); }

        private List<String> SetInvertedDrawMode16_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("bool");
            return arguments; 
        }

        private List<String> GetInvertedDrawMode17_Signature() { return new List< String >(); }

        private List<String> SetOuterBorderStyle18_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> GetOuterBorderStyle19_Signature() { return new List< String >(); }

        private List<String> SetInvertedDrawMaskAll20_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("bool");
            return arguments; 
        }

        private List<String> GetInvertedDrawMaskAll21_Signature() { return new List< String >(); }

        /// <summary>
        /// CQuantity is recorded by value, not as a pointer like the char* style setters.
        /// </summary>
        private List<String> SetMinWidth22_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetMinWidth23_Signature() { return new List< String >(); }

        private List<String> SetMinHeight24_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CQuantity");
            return arguments; 
        }

        private List<String> GetMinHeight25_Signature() { return new List< String >(); }
    } // public class CIRectangle

    /// <summary>
    /// Wraps the native CSmartPtr&lt;CRectangle,IRectangle&gt;. Signatures 0 to 4 belong to its
    /// constructor overloads, which differ only in their parameter lists.
    /// </summary>
    public class CSmartPtr_CRectangle_IRectangle : CIRectangle {
        /// <summary>
        /// This field hides CIRectangle.Reference. Code holding the object as CIRectangle reads the
        /// base field instead, a separate pointer that only the inherited constructors and
        /// SetIFReference assign.
        /// </summary>
        public unsafe CalteVik.bp* Reference;
        private List<String> CSmartPtr_CRectangle_IRectangle0_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> CSmartPtr_CRectangle_IRectangle1_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> CSmartPtr_CRectangle_IRectangle2_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CPtr*");
            return arguments; 
        }

        /// <summary>
        /// Takes another smart pointer of the same template type by value, so the entry repeats the
        /// full native name of this type.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle3_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("CalteVik::CSmartPtr<CalteVik::CRectangle,CalteVik::IRectangle>");
            return arguments; 
        }

        /// <summary>
        /// The parameterless overload.
        /// </summary>
        private List<String> CSmartPtr_CRectangle_IRectangle4_Signature() { return new List< String >(); }

        /// <summary>
        /// Same parameter list as overload 1; the two differ only in name.
        /// </summary>
        private List<String> Create5_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> Find6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            arguments.Add("CalteVik::CChartDisplay*");
            return arguments; 
        }

        private List<String> operator__ref7_Signature() { return new List< String >(); }
    } // public class CSmartPtr_CRectangle_IRectangle
} // namespace DordeNia
