using System;
using System.Collections.Generic;

namespace DordeNia {
    /// <summary>
    /// Wraps a raw CalteVik.IHotSpotObject pointer. It has no IFLayoutableObject methods, so its own
    /// methods are numbered from 3 rather than 4.
    /// </summary>
    public class CIHotSpotObject : CWrapperHelper, IHotSpotObject {
        public unsafe CalteVik.IHotSpotObject* Reference;
        public unsafe CIHotSpotObject() {
            bool mustDispose = false;
            try {
                this.Reference = (CalteVik.IHotSpotObject*)0;
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        /// <summary>
        /// Same rule as the other wrappers: IntPtr.Zero gives a null Reference, and base disposal
        /// runs only if the assignment throws.
        /// </summary>
        public unsafe CIHotSpotObject(IntPtr Arg) {
            bool mustDispose = false;
            try { 
                this.Reference = (CalteVik.IHotSpotObject*)Arg.ToPointer();
                mustDispose = true;
            }
            finally {
                if (!mustDispose) {
                    base.Dispose(true);
                }
            }
        }

        public unsafe CIHotSpotObject(CalteVik.IHotSpotObject* Arg) {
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
        /// Replaces the pointer only; nothing held before is released.
        /// </summary>
        public unsafe void SetIFReference(CalteVik.IHotSpotObject* Arg) { this.Reference = Arg; }


        // IFBaseObject IFContextGroup IFDisplayObject 
        private List<String> BaseObject0_Signature() { return new List< String >(); }

        private List<String> ContextGroup1_Signature() { return new List< String >(); }

        private List<String> DisplayObject2_Signature() { return new List< String >(); }

        // Own methods 
        private List<String> AddSubElement3_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveSubElements4_Signature() { return new List< String >(); }

        /// <summary>
        /// This overload adds an int after the vector, and GetSubElementList6 is the same call
        /// without it. The numeric suffix keeps the two overloads apart.
        /// </summary>
        private List<String> GetSubElementList5_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            arguments.Add("int");
            return arguments; 
        }

        private List<String> GetSubElementList6_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        /// <summary>
        /// The unsigned int comes before the char*, and SetRangeData10 uses the same order.
        /// </summary>
        private List<String> SetMeasData7_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("unsigned int");
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveMeasData8_Signature() { return new List< String >(); }

        private List<String> GetMeasDataList9_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }

        private List<String> SetRangeData10_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("unsigned int");
            arguments.Add("char*");
            return arguments; 
        }

        private List<String> RemoveRangeData11_Signature() { return new List< String >(); }

        private List<String> GetRangeDataList12_Signature() { 
            List<string> arguments = new List<string>{};
            arguments.Add("std::vector<char const *,std::allocator<char const *> >");
            return arguments; 
        }
    } // public class CIHotSpotObject
} // namespace DordeNia
