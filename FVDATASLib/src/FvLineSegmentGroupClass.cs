/*
 * Exposes a COM collection of FvPoint objects to .NET. Every member is extern, so each call is
 * routed by the runtime to the COM object created for the class GUID, and no data is kept on the
 * managed side. Points are inserted or cleared by index. They are read back either as an untyped
 * VARIANT through Item or as FvPoint through Item2, and enumerated with foreach through
 * GetEnumerator.
 */
namespace FVDATASLib
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("FVDATASLib._IFvLineSegmentGroupEvents\0\0"), Guid("9E744A4C-8DC6-4045-8B7A-8C9E605E8C30"), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("Item2")]
    public class FvLineSegmentGroupClass : IFvLineSegmentGroup2, FvLineSegmentGroup, _IFvLineSegmentGroupEvents_Event, IFvLineSegmentGroup
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvLineSegment pLineSegment, [In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void Clear([In] int Index = -1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        public virtual extern void SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
        public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvLineSegment pIFvLineSegment);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern FvLineSegment Item2([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        extern object IFvLineSegmentGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvLineSegmentGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvLineSegment pLineSegment, [In] int Index);
        /// <summary>
        /// Count is exposed only through the interfaces, not on the class.
        /// </summary>
        extern int IFvLineSegmentGroup.Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern int IFvLineSegmentGroup2.Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvLineSegmentGroup.Clear([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvLineSegmentGroup.SetDataIF([In] int lDataIF);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IFvLineSegmentGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvLineSegment pIFvLineSegment);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        extern IEnumerator IFvLineSegmentGroup.GetEnumerator();
    }
}
