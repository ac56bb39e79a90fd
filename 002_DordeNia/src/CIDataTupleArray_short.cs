using System;
using System.Collections.Generic;
using System.Linq;
using CalteVik;

namespace DordeNia {
    /// <summary>
    /// Handle for a native array of short-valued data pairs. It follows the same constructor and
    /// Reference pattern as CI2DRenderEngine, with the native type CalteVik.bu.
    /// </summary>
    public class CIDataTupleArray_short : CWrapperHelper , IDataTupleArray_short {

        public unsafe CalteVik.bu* Reference;

        /* Default Constructor */
        unsafe public CIDataTupleArray_short(){
            try {
                Reference = null;
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
        
        /* Construct from reference (Pointer to native instance) */
        unsafe public CIDataTupleArray_short(System.IntPtr Arg){
            try {
                // ToPointer does no validation. IntPtr.Zero gives a null Reference, and any other
                // value is stored unchecked.
                Reference = (CalteVik.bu*) Arg.ToPointer();
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
            
        /* Construct from reference (Pointer to native instance) */
        unsafe public CIDataTupleArray_short(CalteVik.bu* Arg){
            try {
                Reference = Arg;
            }
            catch(Exception){
                Dispose();
                throw;
            }
        }
        /// <summary>
        /// Overwrites the stored address. The previous pointer is dropped and nothing is released.
        /// </summary>
        unsafe public void SetIFReference(CalteVik.bu* Arg){
            Reference = Arg;
        }
        /// <summary>
        /// Suffixes run 0 through 15 in operation order. An empty list means the native call takes
        /// no arguments.
        /// </summary>
        List<string> SetEvaluationType0_Signature() {
            List<string> l = new List<string>();
                l.Add("CalteVik::IMeasData::ParameterEvaluation");
            return l;
        }
        /// <summary>
        /// The count is unsigned on the native side, so a negative managed value has no valid
        /// representation here.
        /// </summary>
        List<string> SetCount1_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
                l.Add("bool");
            return l;
        }
        List<string> GetCount2_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetRingbufferMode3_Signature() {
            List<string> l = new List<string>();
                l.Add("bool");
            return l;
        }
        List<string> GetRingbufferMode4_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetRingbufferCapacity5_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
            return l;
        }
        List<string> GetRingbufferCapacity6_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        /// <summary>
        /// Writes one pair: an unsigned index, then two short values. Each value is limited to
        /// -32768 through 32767.
        /// </summary>
        List<string> SetTuple7_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
                l.Add("short");
                l.Add("short");
            return l;
        }
        /// <summary>
        /// Axis and scale settings take a signed int selector in both the setter and the getter.
        /// </summary>
        List<string> SetAxisType8_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
                l.Add("CalteVik::ICoreTypes::AxisType");
            return l;
        }
        List<string> GetAxisType9_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
            return l;
        }
        List<string> SetScaleType10_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
                l.Add("CalteVik::ICoreTypes::ScaleType");
            return l;
        }
        List<string> GetScaleType11_Signature() {
            List<string> l = new List<string>();
                l.Add("int");
            return l;
        }
        /// <summary>
        /// The not-a-number marker is itself a short, so it uses up one of the 65536 values a pair
        /// element can hold.
        /// </summary>
        List<string> SetNotANumberValue12_Signature() {
            List<string> l = new List<string>();
                l.Add("short");
            return l;
        }
        List<string> GetNotANumberValue13_Signature(){
            List<string> l = new List<string>();
            return l;
        }
        List<string> SetDataStartIndex14_Signature() {
            List<string> l = new List<string>();
                l.Add("unsigned int");
            return l;
        }
        List<string> GetDataStartIndex15_Signature(){
            List<string> l = new List<string>();
            return l;
        }
    }
}
