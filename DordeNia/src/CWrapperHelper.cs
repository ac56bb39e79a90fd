/*
 * Converts managed arguments into native form for calls on native objects, runs the call, and
 * converts the result and any by-ref arguments back. CallNative drives the sequence ConvertArgs,
 * NativeMethods.Invoke, ConvertReturn, ReConvertArgs and FreeMemory. Each conversion tries the
 * translators in TypeConverter.AllTranslators first, then falls back to strings, value arrays,
 * enums, value types, wrapper references and structures. Two lists hold the temporary memory:
 * m_GlobalMemory holds HGlobal blocks that are freed only on Dispose(true), and m_ObjMemory holds
 * translator-made native objects that FreeMemory deletes after each call. A smart-pointer base set
 * through SetSPBase answers IsValid, ClassName and IsA. Defining DEBUG here keeps the Debug.Assert
 * in ConvertReturn active.
 */
#define DEBUG

using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Diagnostics;

using System.Runtime.InteropServices;

using CodeDomTypeConverter;
using CalteVik;

#pragma warning disable 1591

public partial class CWrapperHelper : IDisposable
{
    /// <summary>
    /// Null until SetSPBase or the SPBase setter runs, so IsValid, ClassName and IsA check for null
    /// before they ask SmartPtrIsValid.
    /// </summary>
    private unsafe CalteVik.CSmartPtrBase* m_pSPBase;
    /// <summary>
    /// HGlobal blocks made by ConvertArgs and MakeIndirection; they pile up across calls and are
    /// freed only by CleanGlobalMemory.
    /// </summary>
    private List<IntPtr> m_GlobalMemory = null;
    /// <summary>
    /// Used as a stack in call order: FreeMemory deletes from a start index to the end, which lets
    /// a nested call remove just its own entries.
    /// </summary>
    private List<ObjectInfo> m_ObjMemory = null;
    /// <summary>
    /// Object has been disposed (set in Dispose only); kept from the namespaced copy that was
    /// merged into this one.
    /// </summary>
    protected bool m_disposed;
    /// <summary>
    /// A native object created by a translator conversion method, with the name of the
    /// TypeConverter method that deletes it.
    /// </summary>
    internal class ObjectInfo
    {
        public IntPtr pObject;
        /// <summary>
        /// Looked up by name as a static method of TypeConverter and invoked with pObject as its
        /// only argument.
        /// </summary>
        public string DeleteMethodName;
    }
    public CWrapperHelper()
    {
        // Every other method assumes both lists exist, so each constructor must end up here.
        m_GlobalMemory = new List<IntPtr>();
        m_ObjMemory = new List<ObjectInfo>();
    }
    /// <summary>
    /// The flag is kept for wrappers that pass it; both forms create the same empty lists.
    /// </summary>
    public CWrapperHelper([MarshalAsAttribute(UnmanagedType.U1)] bool bUnused) : this()
    {
    }
    /// <summary>
    /// Sets the native smart-pointer base that IsValid, ClassName and IsA ask about; the
    /// CSmartPtr_* wrappers pass their Reference here.
    /// </summary>
    internal unsafe void SetSPBase(void* pSPBase)
    {
        // Only a cast; whether the pointer is usable is left to SmartPtrIsValid at query time.
        m_pSPBase = (CalteVik.CSmartPtrBase*)pSPBase;
    }
    internal unsafe CalteVik.CSmartPtrBase* SPBase
    {
        get { return m_pSPBase; }
        set { m_pSPBase = value; }
    }
    /// <summary>
    /// Copies Size bytes of the native object at pSource into a new block of the native allocator
    /// (NativeMethods.@new), so the wrapper owns its copy and releases it with NativeMethods.delete.
    /// A null source gives a zeroed block.
    /// </summary>
    internal unsafe void* CopyObject(void* pSource, ulong Size)
    {
        return NativeMethods.CopyObject(pSource, Size);
    }
    internal unsafe void* CopyObject(void* pSource, long Size)
    {
        // Forwards to the same native copy after an unchecked cast to ulong, so callers must pass
        // a non-negative size.
        return NativeMethods.CopyObject(pSource, (ulong)Size);
    }
    /// <summary>
    /// Releases what belongs to the native side of this wrapper; wrappers that own a native block
    /// release it in their own Dispose. Safe to call more than once.
    /// </summary>
    protected virtual void ReleaseUnmanaged()
    {
        // ExplicitUnload is an empty hook by default; a subclass that overrides it adds cleanup to
        // both dispose paths, since Dispose(true) reaches this through CleanGlobalMemory and
        // Dispose(false) calls it directly.
        ExplicitUnload();
    }
    /// <summary>
    /// Kept from the namespaced copy: throws once the object is disposed.
    /// </summary>
    protected void ThrowIfDisposed()
    {
        if(m_disposed)
        {
            // The exception message is this object's ToString().
            throw new System.ObjectDisposedException(ToString());
        }
    }
    public virtual void ExplicitUnload()
    {
    }
    /// <summary>
    /// Shared by all instances and guarded by a lock, so each distinct Reference field gets exactly
    /// one emitted reader.
    /// </summary>
    private static readonly Dictionary<FieldInfo, Func<object, IntPtr>> s_ReferenceReaders = new Dictionary<FieldInfo, Func<object, IntPtr>>();
    /// <summary>
    /// The address held in the wrapper's pointer field "Reference". Read through a small dynamic
    /// method rather than FieldInfo.GetValue/Pointer.Unbox, because Mono's boxing of pointer fields
    /// hands back the pointed-to value instead of the address.
    /// </summary>
    internal static IntPtr ReferenceAddress(object wrapper, Type type)
    {
        if (wrapper == null)
            return IntPtr.Zero;
        // Type.GetField does not return private fields declared on a base class, so the declared
        // parameter type is searched first and the runtime type only second.
        FieldInfo f = (type ?? wrapper.GetType()).GetField("Reference", BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance);
        if (f == null)
            f = wrapper.GetType().GetField("Reference", BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance);
        if (f == null)
            throw new MissingFieldException(wrapper.GetType().FullName, "Reference");
        // An IntPtr field can be boxed and read normally, so no dynamic method is needed for it.
        if (f.FieldType == typeof(IntPtr))
            return (IntPtr)f.GetValue(wrapper);
        Func<object, IntPtr> reader;
        lock (s_ReferenceReaders)
        {
            if (!s_ReferenceReaders.TryGetValue(f, out reader))
            {
                // skipVisibility true lets the emitted code read a non-public field; the method is
                // attached to this class's module.
                var dm = new System.Reflection.Emit.DynamicMethod("ReadReference", typeof(IntPtr), new Type[] { typeof(object) }, typeof(CWrapperHelper).Module, true);
                var il = dm.GetILGenerator();
                il.Emit(System.Reflection.Emit.OpCodes.Ldarg_0);
                // Castclass to the declaring type, Ldfld of the pointer field, then Conv_I turns
                // it into a native int, which is how IntPtr is represented.
                il.Emit(System.Reflection.Emit.OpCodes.Castclass, f.DeclaringType);
                il.Emit(System.Reflection.Emit.OpCodes.Ldfld, f);
                il.Emit(System.Reflection.Emit.OpCodes.Conv_I);
                il.Emit(System.Reflection.Emit.OpCodes.Ret);
                reader = (Func<object, IntPtr>)dm.CreateDelegate(typeof(Func<object, IntPtr>));
                s_ReferenceReaders[f] = reader;
            }
        }
        // The cached delegate is invoked outside the lock.
        return reader(wrapper);
    }
    /// <summary>
    /// Runs the library's call sequence for one native member: ConvertArgs, the member call on the
    /// native object through NativeMethods.Invoke, ConvertReturn, ReConvertArgs and FreeMemory.
    /// The converted by-ref arguments are copied back into args.
    /// </summary>
    internal unsafe object CallNative(void* self, string member, System.Collections.Generic.List<string> signature,
                                      System.Reflection.MethodBase method, System.Type returnType, string nativeReturnType, object[] args)
    {
        // A call made on this wrapper from a callback during Invoke (nested) frees only its own objects.
        int __FirstObject = m_ObjMemory.Count;
        // The conversions work on this copy; the caller's args array is updated only after the
        // call, through the loop below.
        List<object> __Arguments = new List<object>(args);
        List<object> __InOutArguments = ConvertArgs(__Arguments, method, signature);
        // Call information is set before Invoke so the native call can see the managed method and
        // return type.
        NativeMethods.SetCallInfo(method, returnType);
        IntPtr __Result = NativeMethods.Invoke(self, member, signature, __InOutArguments, nativeReturnType);
        // A void member has no result to convert, so ConvertReturn is never asked about void.
        object __RetVal = (returnType == typeof(void)) ? null : ConvertReturn(returnType, nativeReturnType, __Result);
        // Runs before FreeMemory so that native objects made for by-ref arguments are still alive
        // when their values are read back.
        ReConvertArgs(__Arguments, __InOutArguments, method, signature);
        for(int i = 0; i < args.Length && i < __Arguments.Count; i++)
            args[i] = __Arguments[i];
        // Deletes only the translator objects added during this call; HGlobal blocks stay in
        // m_GlobalMemory until Dispose.
        FreeMemory(__FirstObject);
        return __RetVal;
    }
    /// <summary>
    /// "List&lt;int, String&gt;" gives ["int", " String"], with spaces kept for the caller to trim;
    /// a name without '&lt;' gives null.
    /// </summary>
    private string[] ParseGenericTypeName(string TypeName)
    {
        string[] GenericArguments = null;
        int posBegin = TypeName.IndexOf('<');
        if(0 <= posBegin)
        {
            int posEnd = TypeName.LastIndexOf('>');
            GenericArguments = TypeName.Substring(posBegin+1, posEnd-posBegin-1).Split(new char[]{','});
        }
        return GenericArguments;
    }
    /// <summary>
    /// Matches a translator's managed name written as "Base&lt;Arg^&gt;" against a constructed CLR
    /// type. For "List&lt;String^&gt;" against List&lt;string&gt;: the base becomes "List`1", which
    /// equals Type.Name, and String is a reference type, so "String^" matches.
    /// </summary>
    [return: MarshalAsAttribute(UnmanagedType.U1)]
    private bool IsGenericType(string FullName, Type CompareType)
    {
        string[] GenericTypeArguments;
        Type[] GenericCompareArguments;
        string ArgName;
        string CompareName;
        int posIndex;
        if(false==CompareType.IsGenericType)
            return false;
        GenericTypeArguments = ParseGenericTypeName(FullName);
        // This check comes before any use of GenericTypeArguments, which is null when the name has
        // no '<'.
        posIndex = FullName.IndexOf('<');
        if(-1 == posIndex)
            return false;
        string CurrBase = FullName.Substring(0, posIndex);
        // Type.Name for a generic type carries a backtick and the arity, as in "Dictionary`2".
        string LocBase = string.Format("{0}`{1}", CurrBase, GenericTypeArguments.Length);
        if(0 != CompareType.Name.CompareTo(LocBase))
            return false;
        GenericCompareArguments = CompareType.GetGenericArguments();
        if(0 < GenericTypeArguments.Length)
        {
            for(int i = 0; i < GenericTypeArguments.Length; i++)
            {
                ArgName = GenericTypeArguments[i].Trim();
                string IndirectionSymbol;
                // Value type arguments are written bare and reference types with a trailing '^',
                // so "List<int>" and "List<String^>" both match their CLR types.
                if(GenericCompareArguments[i].IsValueType)
                    IndirectionSymbol = "";
                else
                    IndirectionSymbol = "^";
                CompareName = GenericCompareArguments[i].Name + IndirectionSymbol;
                if(0 != ArgName.CompareTo(CompareName))
                    return false;
            }
        }
        return true;
    }
    /// <summary>
    /// Strips trailing '*' and counts them: "char**" gives level 2 and base "char", and "int" gives
    /// level 0 and base "int". Spaces before a star go too, so "char *" gives base "char".
    /// </summary>
    private void AnalyzeUnmanagedTypeName(string TypeName, ref int PointerLevel, ref string BaseTypeName)
    {
        PointerLevel = 0;
        string CurrentName = TypeName.Trim();
        string NewName;
        BaseTypeName = CurrentName;
        // "*" alone gives level 1 and an empty base name, because the loop stops once the
        // remaining text has no star.
        if(CurrentName.EndsWith("*"))
        {
            do
            {
                PointerLevel++;
                NewName = BaseTypeName.Substring(0, BaseTypeName.Length-1).TrimEnd();
                BaseTypeName = NewName;
            } while (NewName.EndsWith("*"));
        }
    }
    /// <summary>
    /// Wraps MainPtr in PointerLevel new pointer slots, each holding the previous address. Level 2
    /// gives slot A holding MainPtr and slot B holding A, and returns B. Level 0 or below returns
    /// MainPtr unchanged. Every slot goes into m_GlobalMemory.
    /// </summary>
    private IntPtr MakeIndirection(IntPtr MainPtr, int PointerLevel)
    {
        IntPtr ptr = (System.IntPtr)0;
        IntPtr tmpPtr = MainPtr;
        if(PointerLevel > 0)
        {
            for(int i = PointerLevel; i > 0; i--)
            {
                ptr = Marshal.AllocHGlobal(IntPtr.Size);
                Marshal.StructureToPtr(tmpPtr, ptr, false);
                m_GlobalMemory.Add(ptr);
                tmpPtr = ptr;
            }
        }
        return tmpPtr;
    }
    /// <summary>
    /// The inverse of MakeIndirection: it follows the chain PointerLevel times, reading an address
    /// at each step. Level 0 or below returns MainPtr itself.
    /// </summary>
    private IntPtr ResolveIndirection(IntPtr MainPtr, int PointerLevel)
    {
        IntPtr retPtr = MainPtr;
        if(PointerLevel > 0)
        {
            for(int i = PointerLevel; i > 0; i--)
            {
                retPtr = (IntPtr)System.Runtime.InteropServices.Marshal.PtrToStructure(MainPtr, typeof(System.IntPtr));
                MainPtr = retPtr;
            }
        }
        return retPtr;
    }
    /// <summary>
    /// Called only from Dispose(true). HGlobal blocks are freed first, then every translator object
    /// from index 0, then ReleaseUnmanaged.
    /// </summary>
    private void CleanGlobalMemory()
    {
        if(0 < m_GlobalMemory.Count)
        {
            for(int i = 0; i < m_GlobalMemory.Count; i++)
            {
                Marshal.FreeHGlobal(m_GlobalMemory[i]);
            }
        }
        m_GlobalMemory.Clear();
        FreeMemory();
        ReleaseUnmanaged();
    }
    /// <summary>
    /// iFirst is clamped to Count, so a start past the end deletes nothing. With Count 5 and iFirst
    /// 3, entries 3 and 4 are deleted in order, and then RemoveRange(3, 2) drops them.
    /// </summary>
    internal void FreeMemory(int iFirst = 0)
    {
        Type tmpType = typeof(CodeDomTypeConverter.TypeConverter);
        iFirst = Math.Min(iFirst, m_ObjMemory.Count);
        if(iFirst < m_ObjMemory.Count)
        {
            for(int i = iFirst; i < m_ObjMemory.Count; i++)
            {
                ObjectInfo Current = m_ObjMemory[i];
                tmpType.InvokeMember(Current.DeleteMethodName, System.Reflection.BindingFlags.InvokeMethod, null, null, new object[] {Current.pObject});
            }
        }
        m_ObjMemory.RemoveRange(iFirst, m_ObjMemory.Count - iFirst);
    }
    /// <summary>
    /// This pair allocates with StringToHGlobalAnsi and frees with FreeHGlobal; these strings are
    /// not tracked in m_GlobalMemory, so callers must release them with StringCleanup.
    /// </summary>
    internal IntPtr MarshalToCharPtr(string In)
    {
        return Marshal.StringToHGlobalAnsi(In);
    }
    internal string UnmarshalCharPtr(IntPtr pString)
    {
        return Marshal.PtrToStringAnsi(pString);
    }
    internal void StringCleanup(IntPtr In)
    {
        Marshal.FreeHGlobal(In);
    }
    /// <summary>
    /// Builds one native value per entry in Args, using the parameter of CallingMethod and the
    /// unmanaged type name at the same index; ReConvertArgs later reads the result by that same
    /// index.
    /// </summary>
    internal unsafe List<object> ConvertArgs(List<object> Args, MethodBase CallingMethod, List<string> UnmanagedTypes)
    {
        List<object> outArgs = new List<object>();
        ParameterInfo[] Parameters = CallingMethod.GetParameters();
        for(int i = 0; i < Args.Count; i++)
        {
            if(null!=Args[i])
            {
                Type tmpType = Parameters[i].ParameterType;
                Type ParamType;
                // Arrays and by-ref parameters are matched by their element type: int[] gives
                // Int32, and ref double gives Double.
                if(tmpType.IsArray || tmpType.IsByRef)
                {
                    ParamType = Parameters[i].ParameterType.GetElementType();
                } else {
                    if(tmpType.IsGenericType)
                    {
                        ParamType = tmpType;
                    } else {
                        ParamType = tmpType;
                    }
                }

                int TargetPointerLevel = 0;
                string UnmanagedTypeName = UnmanagedTypes[i];
                string BaseTypeName = null;
                // "double*" gives level 1 and base "double"; the value built below stands for the
                // first pointer level, so MakeIndirection is given level minus one.
                AnalyzeUnmanagedTypeName(UnmanagedTypeName, ref TargetPointerLevel, ref BaseTypeName);
                IntPtr SpPtr = IntPtr.Zero;
                bool Converted = false;
                // A translator matches when its managed name fits the parameter type, either as a
                // generic or by plain name, and its OriginalTypeName equals the base unmanaged
                // name; the first match wins.
                for(int j = 0; j < CodeDomTypeConverter.TypeConverter.AllTranslators.Length; j++)
                {
                    CodeDOMTranslator current = CodeDomTypeConverter.TypeConverter.AllTranslators[j];
                    bool GenericType = IsGenericType(current.ManagedTypeName, ParamType);
                    if(!GenericType)
                    {
                        string mStr = ParamType.Name;
                        // "Double[]" becomes "array<Double[]" and then "array<Double>", the form
                        // in which translators name arrays.
                        if (mStr.EndsWith("[]")) {
                            mStr = "array<" + mStr;
                            mStr = mStr.Replace("[]", ">");
                        }
                        if(0==(current.ManagedTypeName.CompareTo(mStr)))
                        {
                        } else {
                            continue;
                        }
                    }
                    if(0==current.OriginalTypeName.CompareTo(BaseTypeName))
                    {
                        Type translator = typeof(CodeDomTypeConverter.TypeConverter);
                        object[] InvokeArgs;
                        if(null != current.AdditionalInfo)
                        {
                            InvokeArgs = new object[] {Args[i], current.AdditionalInfo};
                        } else {
                            InvokeArgs = new object[] {Args[i]};
                        }
                        // The conversion method is a static method of TypeConverter that returns
                        // the native pointer; AdditionalInfo is passed as a second argument only
                        // when it is set.
                        SpPtr = (IntPtr)translator.InvokeMember(current.ConversionMethod, BindingFlags.InvokeMethod, null, null, InvokeArgs);
                        ObjectInfo oinfo = new ObjectInfo();
                        oinfo.pObject = SpPtr;
                        oinfo.DeleteMethodName = current.DeleteMethod;
                        // Registered so that FreeMemory deletes the object after the call; the
                        // translator's pointer is passed on without any added indirection.
                        m_ObjMemory.Add(oinfo);
                        outArgs.Add(SpPtr);
                        Converted = true;
                        break;
                    }
                }
                if(!Converted)
                {
                    // A string whose base type is "char" is copied into an ANSI block. For
                    // "char*", MakeIndirection(tmp, 0) returns the block itself; for "char**" it
                    // adds one slot.
                    if(0==ParamType.Name.CompareTo("String"))
                    {
                        if(0==BaseTypeName.CompareTo("char"))
                        {
                            IntPtr tmp = Marshal.StringToHGlobalAnsi((string)Args[i]);
                            m_GlobalMemory.Add(tmp);
                            IntPtr tmpInd = MakeIndirection(tmp, TargetPointerLevel-1);
                            outArgs.Add(tmpInd);
                        }
                    }
                    else if(ParamType.IsArray && ParamType.GetElementType().IsValueType)
                    {
                        // Arrays of values (double[] for "double*") are copied into one block of the
                        // native heap, so the engine knows their length; the block is released by
                        // FreeMemory through TypeConverter.DestroyArrayBlock.
                        IntPtr locArr = CodeDomTypeConverter.TypeConverter.ArrayToBlock((Array)Args[i]);
                        ObjectInfo ainfo = new ObjectInfo();
                        ainfo.pObject = locArr;
                        ainfo.DeleteMethodName = "DestroyArrayBlock";
                        m_ObjMemory.Add(ainfo);
                        outArgs.Add(MakeIndirection(locArr, TargetPointerLevel-1));
                    }
                    else if(ParamType.IsEnum)
                    {
                        // enum instances
						IntPtr locEnum = Marshal.AllocHGlobal(Marshal.SizeOf(typeof(int)));
						// The enum is stored as a 4-byte int in its own block; unboxing to int
						// succeeds only for enums whose underlying type is int.
						SpPtr = locEnum;
						m_GlobalMemory.Add(locEnum);
						Marshal.StructureToPtr((int)Args[i], locEnum, true);
						IntPtr tmpInd = MakeIndirection(locEnum, TargetPointerLevel-1);
						outArgs.Add(tmpInd);
                    } else if(ParamType.IsValueType && false==tmpType.IsByRef)
                    {
                        // Value-Types directly
                        outArgs.Add(Args[i]);
                    } else if(!ParamType.IsValueType)
                    {
						object[] locArgs = new object[0];
						// A wrapper object is passed as the address in its Reference field, looked
						// up first on the declared parameter type.
						IntPtr exPtr = ReferenceAddress(Args[i], ParamType);
						SpPtr = exPtr;
						IntPtr tmpInd = MakeIndirection(exPtr, TargetPointerLevel-1);
						outArgs.Add(tmpInd);
                    }
                    else
                    {
                        // A by-ref structure or primitive is copied into a block of Marshal.SizeOf
                        // bytes, for example 8 bytes for ref double, which ReConvertArgs reads
                        // back with PtrToStructure.
                        IntPtr locVal = Marshal.AllocHGlobal(Marshal.SizeOf(ParamType));
                        SpPtr = locVal;
                        m_GlobalMemory.Add(locVal);
                        Marshal.StructureToPtr(Args[i], locVal, false);
                        IntPtr tmpInd = MakeIndirection(locVal, TargetPointerLevel-1);
                        outArgs.Add(tmpInd);
                    }
                }
            } else {
                // A null by-ref argument gets a fresh zeroed slot for the native side to write
                // into; any other null argument passes as IntPtr.Zero.
                if(Parameters[i].ParameterType.IsByRef)
                {
                    // Sized for the widest value a native out slot holds (double, pointer).
                    IntPtr locVal = Marshal.AllocHGlobal(Math.Max(IntPtr.Size, 8));
                    // The block is at least 8 bytes on both 32-bit and 64-bit, so this write
                    // zeroes the whole slot.
                    Marshal.WriteInt64(locVal, 0);
                    m_GlobalMemory.Add(locVal);
                    outArgs.Add(locVal);
                } else {
                    // Keeps the output aligned with the parameters for a null by-value argument.
                    outArgs.Add(IntPtr.Zero);
                }
            }
        }
        return outArgs;
    }
    /// <summary>
    /// Only by-ref parameters are written back into Args; every other entry is left as passed.
    /// </summary>
    internal void ReConvertArgs(List<object> Args, List<object> ConvArgs, MethodBase CallingMethod, List<string> UnmanagedTypes)
    {
        ParameterInfo[] Parameters = CallingMethod.GetParameters();
        for(int i = 0; i < Args.Count; i++)
        {
            // resolve pointer for ByRef Vars
            if(Parameters[i].ParameterType.IsByRef)
            {
                Type ParamType = Parameters[i].ParameterType.GetElementType();
                int TargetPointerLevel = 0;
                string BaseTypeName = null;
                AnalyzeUnmanagedTypeName(UnmanagedTypes[i], ref TargetPointerLevel, ref BaseTypeName);
                // Undoes the MakeIndirection applied in ConvertArgs with the same level minus one;
                // for "double*" it gives the value block itself.
                IntPtr SpPtr = ResolveIndirection((IntPtr)ConvArgs[i], TargetPointerLevel-1);
                bool Converted = false;
                // insert ReConversion code for each known type
                for(int j = 0; j < CodeDomTypeConverter.TypeConverter.AllTranslators.Length; j++)
                {
                    CodeDOMTranslator current = CodeDomTypeConverter.TypeConverter.AllTranslators[j];
                    bool GenericType = IsGenericType(current.ManagedTypeName, ParamType);
                    if(!GenericType)
                    {
                        string mStr = ParamType.Name;
                        if (mStr.EndsWith("[]")) {
                            mStr = "array<" + mStr;
                            mStr = mStr.Replace("[]", ">");
                        }
                        if(0==(current.ManagedTypeName.CompareTo(mStr)))
                        {
                        } else {
                            continue;
                        }
                    }
                    if(0==current.OriginalTypeName.CompareTo(BaseTypeName))
                    {
                        Type translator = typeof(CodeDomTypeConverter.TypeConverter);
                        object[] InvokeArgs;
                        if(null != current.AdditionalInfo)
                        {
                            // The reverse conversion receives the current managed value and the
                            // native pointer and writes the result into its first argument, which
                            // reflection copies back into InvokeArgs[0].
                            InvokeArgs = new object[] {Args[i], SpPtr, current.AdditionalInfo};
                        } else {
                            InvokeArgs = new object[] {Args[i], SpPtr};
                        }
                        translator.InvokeMember(current.ReverseConversionMethod, BindingFlags.InvokeMethod, null, null, InvokeArgs);
                        Args[i] = InvokeArgs[0];
                        Converted = true;
                        break;
                    }
                }
                if(Converted)
                    continue;
                if(0==ParamType.Name.CompareTo("String"))
                {
                    // Reads the ANSI text at the resolved address into a new managed string.
                    string strRes = Marshal.PtrToStringAnsi(SpPtr);
                    Args[i] = strRes;
                }
                else if(ParamType.IsArray && ParamType.GetElementType().IsValueType)
                {
                    // The existing array is passed along with the block so that BlockToArray can
                    // use it.
                    Args[i] = CodeDomTypeConverter.TypeConverter.BlockToArray(SpPtr, ParamType.GetElementType(), Args[i] as Array);
                }
                else if(ParamType.IsEnum)
                {
                    // Reads 4 bytes; Enum.Parse on the decimal text returns the value even if no
                    // named member has it.
                    int tmpPtrVal = Marshal.ReadInt32(SpPtr);
                    Args[i] = Enum.Parse(ParamType, tmpPtrVal.ToString());
                } else if(ParamType.IsInterface)
                {
                    // An interface argument goes in as its wrapper's Reference; the native side
                    // cannot replace it, so the wrapper passed in stays.
                } else if(ParamType.IsClass && 0==ParamType.Namespace.CompareTo("DordeNia"))
                {
                    // Classes in the DordeNia namespace are rebuilt through their constructor that
                    // takes the native pointer.
                    Args[i] = ParamType.InvokeMember("", BindingFlags.CreateInstance, null, null, new object[] {SpPtr});
                } else {
                    // Any other by-ref type is read back as a structure from the resolved address.
                    Args[i] = Marshal.PtrToStructure(SpPtr, ParamType);
                }
            }
        }
    }
    /// <summary>
    /// Translators are tried first, then System types, enums, and DordeNia wrappers. The reverse
    /// conversion receives null as its first argument and writes the result there.
    /// </summary>
    internal object ConvertReturn(Type ManagedType, string UnmanagedTypeName, IntPtr UnmanagedValue)
    {
        object retVal = null;
        bool Converted = false;
        for(int i = 0; i < CodeDomTypeConverter.TypeConverter.AllTranslators.Length; i++)
        {
            CodeDOMTranslator current = CodeDomTypeConverter.TypeConverter.AllTranslators[i];
            // Unlike ConvertArgs, the managed name is not rewritten for arrays, and the unmanaged
            // name is compared whole, stars included.
            bool GenericType = IsGenericType(current.ManagedTypeName, ManagedType);
            if(!GenericType)
            {
                if(0!=(current.ManagedTypeName.CompareTo(ManagedType.Name)))
                {
                    continue;
                }
            }
            if(0==current.OriginalTypeName.CompareTo(UnmanagedTypeName))
            {
                object[] InvokeArgs;
                if(null != current.AdditionalInfo)
                {
                    // retVal is still null here, so the reverse conversion starts from null and
                    // its output is taken from InvokeArgs[0].
                    InvokeArgs = new object[] {retVal, UnmanagedValue, current.AdditionalInfo};
                } else {
                    InvokeArgs = new object[] {retVal, UnmanagedValue};
                }
                typeof(CodeDomTypeConverter.TypeConverter).InvokeMember(current.ReverseConversionMethod, BindingFlags.InvokeMethod, null, null, InvokeArgs);
                retVal = InvokeArgs[0];
                Converted = true;
                break;
            }
        }
        if(Converted)
            return retVal;
        // For System types, Invoke's result is treated as an address. A String is read as ANSI
        // text, and any other type is read as a structure at that address, so an Int32 return
        // reads 4 bytes there. A zero address gives null.
        if(0==ManagedType.Namespace.CompareTo("System"))
        {
            if(0==ManagedType.Name.CompareTo("String"))
            {
                retVal = Marshal.PtrToStringAnsi(UnmanagedValue);
            }
            else if(IntPtr.Zero != UnmanagedValue)
            {
                retVal = Marshal.PtrToStructure(UnmanagedValue, ManagedType);
            } else {
                retVal = null;
            }
        }
        else if(ManagedType.IsEnum)
        {
            // An enum return is read as a 4-byte int at the returned address.
            int tmpPtrVal = Marshal.ReadInt32(UnmanagedValue);
            retVal = Enum.Parse(ManagedType, tmpPtrVal.ToString());
        }
        else if(0==ManagedType.Namespace.CompareTo("DordeNia"))
        {
            // A wrapper type from DordeNia is built from the returned pointer through its
            // constructor.
            retVal = ManagedType.InvokeMember("", BindingFlags.CreateInstance, null, null, new object[] {UnmanagedValue});
        }
        else
        {
            // With DEBUG defined in this file, the assertion fires; the method then returns null.
            Debug.Assert(false, "Return type could not be translated!");
        }
        return retVal;
    }
    [return: MarshalAsAttribute(UnmanagedType.U1)]
    public unsafe bool IsValid()
    {
        // Both the null check and SmartPtrIsValid must pass, so a base that was never set or has
        // become invalid gives false.
        if(m_pSPBase != null && NativeMethods.SmartPtrIsValid(m_pSPBase))
        {
                return true;
        } else {
                return false;
        }
    }
    public unsafe string ClassName()
    {
        if(m_pSPBase != null && NativeMethods.SmartPtrIsValid(m_pSPBase))
            return Marshal.PtrToStringAnsi((IntPtr)NativeMethods.SmartPtrClassName(m_pSPBase));
        return "";
    }
    [return: MarshalAsAttribute(UnmanagedType.U1)]
    public unsafe bool IsA(string sClassName)
    {
        CalteVik.CSmartPtrBase* ptmp = m_pSPBase;
        if(ptmp != null && NativeMethods.SmartPtrIsValid(ptmp))
        {
            // The class name goes into a temporary ANSI block that is freed right after
            // SmartPtrIsA returns, before the result is handed back.
            IntPtr tmp = Marshal.StringToHGlobalAnsi(sClassName);
            sbyte* ctmp = (sbyte*)tmp.ToPointer();
            bool ret;
            ret = NativeMethods.SmartPtrIsA(m_pSPBase, ctmp);
            IntPtr FreePtr = new IntPtr(ctmp);
            Marshal.FreeHGlobal(FreePtr);
            return ret;
        }
        return false;
    }
    protected virtual void Dispose([MarshalAsAttribute(UnmanagedType.U1)] bool disposing)
    {
        // The flag is set only after cleanup, so a second call returns here and nothing is freed
        // twice.
        if(m_disposed)
            return;
        if(disposing)
        {
            // The explicit path frees the HGlobal blocks, deletes the translator objects and then
            // calls ReleaseUnmanaged.
            CleanGlobalMemory();
        } else {
            // The finalizer path only calls ReleaseUnmanaged; the HGlobal blocks and translator
            // objects are not freed on this path.
            ReleaseUnmanaged();
        }
        m_disposed = true;
    }
    public void Dispose()
    {
        Dispose(true);
        // Cleanup is already done, so the finalizer is not needed after an explicit Dispose.
        GC.SuppressFinalize(this);
    }
    ~CWrapperHelper ()
    {
        // Runs only if Dispose was never called, and takes the path that only calls
        // ReleaseUnmanaged.
        Dispose(false);
    }
}

#pragma warning restore 1591
