/*
 * Declares managed views of COM dual interfaces for several kinds of result objects and for the
 * collections that hold them, so that .NET code can call those COM objects through runtime
 * callable wrappers. No method has a managed body: ComImport together with MethodImpl InternalCall
 * sends each call to the COM object. Early-bound calls go through vtable slots numbered in
 * declaration order, and late-bound calls go through IDispatch using the DispIds. Element
 * interfaces expose only GetDataIF, which yields an int. Group interfaces add, clear, count, index
 * and enumerate elements, and most of them also take an int through SetDataIF. Reordering,
 * inserting or removing members shifts vtable slots and breaks early-bound calls.
 */
namespace FVDATASLib {
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Extends IFvEllipseGroup. For a ComImport interface the runtime lays out only the members
    /// declared here, after the IDispatch slots, so the inherited members are listed again in the
    /// same order to keep their vtable positions. Item2 is appended last as the default member.
    /// </summary>
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [DefaultMemberAttribute("Item2")]
    [GuidAttribute("5418F7C0-337F-4DAE-A1F9-ABB827352F15")]
    public interface IFvEllipseGroup2 : IFvEllipseGroup {
        
        #region COM Interface Definition            
        
        /// <summary>
        /// The index and the result are both marshaled as VARIANT, so the index type is not fixed
        /// to int and callers must cast the returned object themselves. Item2 is the typed
        /// alternative.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// The element crosses as a COM interface pointer. When the caller omits Index, -1 is sent;
        /// what -1 selects is decided by the COM implementation, not here.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvEllipse pEllipse, [In()] int Index = -1);

        /// <summary>
        /// The DispId is placed on both the property and its getter so that late-bound property-get
        /// calls and the type-library view agree on id 3.
        /// </summary>
        [DispIdAttribute(3)]
        int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }

        /// <summary>
        /// Index defaults to -1 when omitted, matching Add's default; the COM object decides which
        /// elements are removed for each value.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);
        
        /// <summary>
        /// Takes an int of the same type that the element interfaces' GetDataIF methods return. Its
        /// meaning is defined by the COM object.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataIF([In()] int lDataIF);
        
        /// <summary>
        /// Unlike Item2, this does not return an element: the caller supplies an existing element
        /// object together with the index, and what passes between them is decided by the COM
        /// implementation.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvEllipse pIFvEllipse);

        /// <summary>
        /// DispId -4 is the standard new-enumerator id. The custom marshaler wraps the COM
        /// IEnumVARIANT as an IEnumerator so that foreach works, and FRestricted hides the member
        /// from scripting clients. The new modifier replaces IEnumerable.GetEnumerator so that this
        /// marshaling applies.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// DispId 0 is the IDispatch default value member, and DefaultMemberAttribute names it too.
        /// As a result, late-bound clients calling the group with an index reach this typed
        /// accessor.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvEllipse Item2([In()] int Index);

        #endregion
    }
    
    /// <summary>
    /// Element interface whose only member returns an int through GetDataIF. Its DispId is 9, where
    /// most other element interfaces in this file use 100.
    /// </summary>
    [ComImport()]
    [GuidAttribute("D2FF3241-1A64-11D6-8E38-00024404787B")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvHoughResult {
        
        /// <summary>
        /// The out parameter is marshaled as a pointer the COM method fills in, so the caller's
        /// initial value is not sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(9)]
        void GetDataIF(out int lpIF);
    }
    
    /// <summary>
    /// Collection interface. Because it derives from IEnumerable, foreach can be used directly on
    /// it through the marshaled GetEnumerator. The member order below fixes its vtable layout and
    /// is repeated exactly in IFvHoughResultGroup2.
    /// </summary>
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("A8DDA0FB-18C8-45BD-B6F0-79926342C2CA")]
    public interface IFvHoughResultGroup : System.Collections.IEnumerable {
        
        #region COM Interface Definition            
        
        /// <summary>
        /// Same VARIANT-in and VARIANT-out indexing as the other groups. The caller must cast the
        /// returned object to the element type.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvHoughResult pHoughResult, [In()] int Index = -1);
        
        /// <summary>
        /// Read-only from managed code: only a getter is declared, and it routes to DispId 3.
        /// </summary>
        [DispIdAttribute(3)]
        int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }
        
        /// <summary>
        /// An omitted Index sends -1, in the same way as Add.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);
        
        /// <summary>
        /// The int passed here has the type produced by IFvHoughResult.GetDataIF.
        /// </summary>
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataIF([In()] int lDataIF);
        
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvHoughResult pIFvHoughResult);
        
        /// <summary>
        /// Exposes the COM IEnumVARIANT as a managed IEnumerator through the custom marshaler. Each
        /// element arrives as an object that must be cast.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        #endregion
    }
    
    /// <summary>
    /// Repeats every base member with new, in the base's order, because ComImport interfaces do not
    /// inherit vtable slots from their base. Item2 is added after them in the final slot.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DB985ABC-6763-4314-8C4F-544392A28598")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [DefaultMemberAttribute("Item2")]
    public interface IFvHoughResultGroup2 : IFvHoughResultGroup {
        
        #region COM Interface Definition  
        /// <summary>
        /// The new modifier only hides the base declaration in C#. The DispId and slot position
        /// must stay identical to the base member so that both views reach the same COM method.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvHoughResult pHoughResult, [In()] int Index = -1);

        [DispIdAttribute(3)]
        new int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }

        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void SetDataIF([In()] int lDataIF);
        
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvHoughResult pIFvHoughResult);

        /// <summary>
        /// Declared before Item2 so that the enumerator keeps the same relative slot it has in the
        /// base interface.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// A typed index accessor that returns the element interface directly, avoiding the VARIANT
        /// round trip of Item.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvHoughResult Item2([In()] int Index);
        #endregion
    }
    
    /// <summary>
    /// Element interface with a single GetDataIF at DispId 100.
    /// </summary>
    [ComImport()]
    [GuidAttribute("7BF31477-0DDC-4188-8C4E-2D4AA66B90FE")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvLine {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        void GetDataIF(out int lpIF);
    }
    
    /// <summary>
    /// The same collection layout as the other group interfaces, typed for FvLine elements.
    /// </summary>
    [ComImport()]
    [GuidAttribute("458107A9-FE1E-4B98-A4D2-B0A46B74DE3F")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvLineGroup : System.Collections.IEnumerable {
        
        #region COM Interface Definition   
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvLine pLine, [In()] int Index = -1);
        
        [DispIdAttribute(3)]
        int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }
        
        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataIF([In()] int lDataIF);
        
        /// <summary>
        /// The caller passes both an index and an existing FvLine object; nothing is returned.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvLine pIFvLine);
        
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        #endregion
    }
    
    /// <summary>
    /// Mirrors IFvLineGroup member by member in the same slot order, then appends Item2 as the
    /// default member.
    /// </summary>
    [ComImport()]
    [GuidAttribute("9DA571B4-09B8-440A-9F72-BF7110994278")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [DefaultMemberAttribute("Item2")]
    public interface IFvLineGroup2 : IFvLineGroup {
        
        #region COM Interface Definition  
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvLine pLine, [In()] int Index = -1);

        [DispIdAttribute(3)]
        new int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }

        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void SetDataIF([In()] int lDataIF);
        
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvLine pIFvLine);

        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// The last vtable slot. Any new member would have to come after this one to keep existing
        /// slots stable.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvLine Item2([In()] int Index);
        #endregion
    }
    
    /// <summary>
    /// Element interface with a single GetDataIF at DispId 100.
    /// </summary>
    [ComImport()]
    [GuidAttribute("7D05FBFA-37D4-4463-AAD1-E3B4FD4B0373")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvLineSegment {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        void GetDataIF(out int lpIF);
    }
    
    /// <summary>
    /// The same collection layout as the line and point groups, typed for FvLineSegment elements.
    /// </summary>
    [ComImport()]
    [GuidAttribute("9A80094D-3082-4580-B507-A6565C09464F")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvLineSegmentGroup : System.Collections.IEnumerable {
        
        #region COM Interface Definition   
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvLineSegment pLineSegment, [In()] int Index = -1);
        
        [DispIdAttribute(3)]
        int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }
        
        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataIF([In()] int lDataIF);
        
        /// <summary>
        /// The supplied FvLineSegment is marshaled as an interface pointer, and the index selects
        /// the position in the group.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvLineSegment pIFvLineSegment);
        
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        #endregion
    }
    
    /// <summary>
    /// The base members are repeated with new in identical order, followed by Item2, for the same
    /// vtable reason as the other Group2 interfaces.
    /// </summary>
    [ComImport()]
    [GuidAttribute("DC057EB9-2688-4348-AE62-9753511FB7ED")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [DefaultMemberAttribute("Item2")]
    public interface IFvLineSegmentGroup2 : IFvLineSegmentGroup {
        
        #region COM Interface Definition   
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        new object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvLineSegment pLineSegment, [In()] int Index = -1);

        [DispIdAttribute(3)]
        new int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }

        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void SetDataIF([In()] int lDataIF);
        
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvLineSegment pIFvLineSegment);

        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// DispId 0 together with DefaultMemberAttribute makes this the default member for
        /// late-bound indexing.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvLineSegment Item2([In()] int Index);
        #endregion
    }
    
    /// <summary>
    /// Element interface with a single GetDataIF at DispId 100. No group interface for it is
    /// declared in this file.
    /// </summary>
    [ComImport()]
    [GuidAttribute("9504A354-7545-11D5-8E38-00024404787B")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvMovement {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        void GetDataIF(out int lpIF);
    }
    
    /// <summary>
    /// Element interface whose GetDataIF uses DispId 10 and a ref parameter.
    /// </summary>
    [ComImport()]
    [GuidAttribute("00BB7DCB-271E-4D1F-A116-50CC084F382E")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvPairEdgeResult {
        
        /// <summary>
        /// The parameter is ref rather than out, so the caller's current value is marshaled in as
        /// well as read back. The caller must initialize it before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        void GetDataIF(ref int lpIF);
    }
    
    /// <summary>
    /// A shorter collection interface. It declares only Item2, Add, Clear and the enumerator, so
    /// its vtable holds these four in this order. Add and Clear keep the same DispIds as in the
    /// other groups.
    /// </summary>
    [ComImport()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [GuidAttribute("862DAEF7-40CE-4E8F-AF6B-33E9F104E75F")]
    [DefaultMemberAttribute("Item2")]
    public interface IFvPairEdgeResultGroup : System.Collections.IEnumerable {
        
        #region COM Interface Definition  
        /// <summary>
        /// Declared first here, unlike in the Group2 interfaces where Item2 comes last, so it takes
        /// the first slot after the IDispatch methods.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FvPairEdgeResult Item2([In()] int Index);
        
        /// <summary>
        /// An omitted Index sends -1, as in the other groups.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvPairEdgeResult pFvPairEdge, [In()] int Index = -1);

        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);

        /// <summary>
        /// The DispId -4 enumerator is marshaled to IEnumerator for foreach support.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        #endregion
    }
    
    /// <summary>
    /// Element interface with a single GetDataIF at DispId 100.
    /// </summary>
    [ComImport()]
    [GuidAttribute("4715D161-382E-4F3F-974D-F051D5CD92A0")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvPoint {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        void GetDataIF(out int lpIF);
    }
    
    /// <summary>
    /// Collection of FvPoint elements. It has no Group2 variant in this file, so Item2 is not
    /// available and indexing goes through the VARIANT-based Item.
    /// </summary>
    [ComImport()]
    [GuidAttribute("4C244F48-7B47-46C2-989A-BF8538F10141")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IFvPointGroup : System.Collections.IEnumerable {
        
        #region COM Interface Definition   
        /// <summary>
        /// The only indexer on this interface. The index and the result are VARIANTs, so the result
        /// must be cast to the element interface.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object Item([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispIdAttribute(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] FvPoint pPoint, [In()] int Index = -1);
        
        [DispIdAttribute(3)]
        int Count {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispIdAttribute(3)]
            get;
        }
        
        [DispIdAttribute(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear([In()] int Index = -1);
        
        [DispIdAttribute(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDataIF([In()] int lDataIF);
        
        /// <summary>
        /// The caller supplies the FvPoint object along with the index, and nothing is returned.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetData([In()] int Index, [In()] [MarshalAs(UnmanagedType.Interface)] FvPoint pIFvPoint);
        
        /// <summary>
        /// Wraps the COM IEnumVARIANT as an IEnumerator. It is hidden from scripting clients by
        /// FRestricted but is still used by managed foreach.
        /// </summary>
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))]
        new System.Collections.IEnumerator GetEnumerator();
        #endregion
    }
}
