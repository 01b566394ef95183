/*
 * Extends the rectangle collection with Item2, which takes an int index and returns a typed
 * IFvRectangle instead of the VARIANT that Item returns. The inherited members are redeclared with
 * new, in the same order and with the same DispIds, because a COM import interface's vtable is
 * built only from its own declarations. Item2 then takes the slot after GetEnumerator.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("DE5DC6BD-9AFF-4297-8396-F8112595EF63"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvRectangleGroup2 : IFvRectangleGroup, IEnumerable
    {
        /// <summary>
        /// Item keeps its object return, marshalled as a VARIANT, so callers must cast the result.
        /// Item2 below avoids that step.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void Add([In, MarshalAs(UnmanagedType.Interface)] IFvRectangle pRectangle, [In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(3)]
        new int Count { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void Clear([In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void SetDataIF([In] int lDataIF);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvRectangle pIFvRectangle);
        [TypeLibFunc(TypeLibFuncFlags.FRestricted), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalCookie="", MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// DispId 8 leaves 7 free here. IFvRectangleGroup3 later declares Add2 with DispId 7 after
        /// this member, so dispatch ids and vtable order differ and neither should be renumbered.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IFvRectangle Item2([In] int Index);
    }
}
