/*
 * Declares a COM collection of FvPoint objects that extends IFvPointGroup. Points go in through
 * Add, come back through the VARIANT-indexed Item, the int-indexed Item2 or enumeration, and Count
 * reports the size. The runtime forwards every call to the COM object, and the order of the
 * declarations below fixes the vtable slots those calls use.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DefaultMember makes Item2 the indexer for late-bound callers, which matches its DispId 0.
    /// </summary>
    [ComImport, Guid("69CF86C3-8BC3-48C2-A3DF-AF66730393CC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), DefaultMember("Item2")]
    public interface IFvPointGroup2 : IFvPointGroup, IEnumerable
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Index is optional. When the caller leaves it out, the COM object receives -1.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FvPoint pPoint, [In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(3)]
        int Count { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear([In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetDataIF([In] int lDataIF);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvPoint pIFvPoint);
        /// <summary>
        /// DispId -4 marks this as the COM enumerator, and the marshaler wraps the returned
        /// IEnumVARIANT so foreach works. The new keyword hides the IEnumerable method so that this
        /// slot is the one called.
        /// </summary>
        [DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvPoint Item2([In] int Index);
    }
}
