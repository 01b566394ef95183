/*
 * Declares .NET wrappers for COM coclasses so that managed code can create circle, count, edge
 * result and blob result objects, and groups of them, and call into their native implementation.
 * Each class is ComImport with its CLSID in Guid. Every method is a bodiless InternalCall extern,
 * so the runtime forwards each call to the COM object through the interface it belongs to.
 * Single-item classes add one GetDataIF method. Group classes expose indexed Item accessors, Add,
 * Clear, SetDataIF, _GetData and a COM enumerator, and repeat them as explicit implementations for
 * each versioned group interface.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Collections;
using System.Reflection;

namespace FVDATASLib
{
	/// <summary>
	/// With ComImport and FCanCreate, "new FvBlobResultGroupClass()" makes the runtime create the
	/// COM object from the Guid CLSID. ClassInterfaceType.None generates no class interface, so
	/// callers reach members through the public externs or the listed interfaces.
	/// ComSourceInterfaces takes a null-separated list ended by a double null; the matching _Event
	/// interface is what lets .NET handlers subscribe to its events. DefaultMember names Item4, the
	/// member carrying DispId(0).
	/// </summary>
	[ComImport]
	[Guid("706DCE84-0539-425C-A0CA-09041F477A88")]
	[ClassInterface(ClassInterfaceType.None)]
	[DefaultMember("Item4")]
	[ComSourceInterfaces("FVDATASLib._IFvBlobResultGroupEvents\0\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class FvBlobResultGroupClass : FvBlobResultGroup, IFvBlobResultGroup, IFvBlobResultGroup2, IFvBlobResultGroup3, IFvBlobResultGroup4, _IFvBlobResultGroupEvents_Event
	{
		/// <summary>
		/// Index goes in as a VARIANT (UnmanagedType.Struct on object) and the result comes back as
		/// one, so the index type is not fixed at compile time and the caller must cast the
		/// returned object. Item2, Item3 and Item4 take an int and return typed results instead.
		/// </summary>
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.Struct)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern object Item([In] [MarshalAs(UnmanagedType.Struct)] object Index);

		/// <summary>
		/// The three Add variants differ in argument type (IFvBlobResult, IFvBlobResult2,
		/// FvBlobResult) and DispId (2, 7, 10). Optional with DefaultParameterValue(-1) lets C#
		/// callers omit Index; then -1 is what crosses to the native side.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// Same optional-index pattern as Add: Clear() with no argument sends -1.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear([In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// The value crosses as a 32-bit int, so whatever a caller passes must fit in an int.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetDataIF([In] int lDataIF);

		/// <summary>
		/// Nothing is returned: the caller passes an index together with an IFvBlobResult it
		/// already holds, both as [In] arguments.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);

		/// <summary>
		/// DispId -4 is the COM enumerator slot. The custom marshaler wraps the native IEnumVARIANT
		/// as an IEnumerator, which lets foreach work. FRestricted hides it from scripting browsers.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// DispId 8 gives typed IFvBlobResult access by int index, avoiding the VARIANT unwrapping
		/// that Item requires.
		/// </summary>
		[DispId(8)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern IFvBlobResult Item2([In] int Index);

		/// <summary>
		/// Add2 is also declared by IFvBlobResultGroup3, but this public extern lets callers reach
		/// it on the class without a cast.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add2([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult2 pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// Item3's IFvBlobResult2 return type matches the argument type of Add2.
		/// </summary>
		[DispId(9)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern IFvBlobResult2 Item3([In] int Index);

		/// <summary>
		/// Unlike Add and Add2, Add3 takes the FvBlobResult coclass interface rather than an
		/// IFvBlobResult version.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add3([In, MarshalAs(UnmanagedType.Interface)] FvBlobResult pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// DispId 0 is the COM default member and matches DefaultMember("Item4") on the class;
		/// changing either one alone breaks default-member access for late-bound callers.
		/// </summary>
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern FvBlobResult Item4([In] int Index);

		#region Explicit interface implementation for interface IFvBlobResultGroup
		/// <summary>
		/// A call made through an IFvBlobResultGroup reference lands on these explicit externs, not
		/// the public ones. Each must match its interface declaration exactly, including MarshalAs
		/// attributes, or the class no longer compiles against the interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IFvBlobResultGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup.Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// Count is reachable only through an interface cast, since the class exposes no public
		/// Count. IFvBlobResultGroup4's Count follows it.
		/// </summary>
		extern int IFvBlobResultGroup.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		extern int IFvBlobResultGroup4.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup.Clear([In, Optional, DefaultParameterValue(-1)] int Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup.SetDataIF([In] int lDataIF);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
		/// <summary>
		/// Marshaling attributes belong to each method separately, so every explicit GetEnumerator
		/// repeats the enumerator marshaler. Without it, foreach over that interface would not get
		/// a working IEnumerator.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		extern IEnumerator IFvBlobResultGroup.GetEnumerator();
		#endregion

		#region Explicit interface implementation for interface IFvBlobResultGroup2
		/// <summary>
		/// IFvBlobResultGroup2 repeats every IFvBlobResultGroup member and adds Item2. Holders of
		/// either interface therefore drive the same COM object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IFvBlobResultGroup2.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup2.Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		/// <summary>
		/// Each of the four blob group interfaces has its own Count accessor in this class.
		/// </summary>
		extern int IFvBlobResultGroup2.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup2.Clear([In, Optional, DefaultParameterValue(-1)] int Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup2.SetDataIF([In] int lDataIF);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup2._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		extern IEnumerator IFvBlobResultGroup2.GetEnumerator();
		/// <summary>
		/// This is the IFvBlobResultGroup2 slot for Item2. The public Item2 with DispId 8 is a
		/// separate method that the runtime forwards the same way.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		extern IFvBlobResult IFvBlobResultGroup2.Item2([In] int Index);
		#endregion

		#region Explicit interface implementation for interface IFvBlobResultGroup3
		/// <summary>
		/// This block repeats the IFvBlobResultGroup2 members under the IFvBlobResultGroup3 name. A
		/// change to a shared signature must be made in every block and in the public extern.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IFvBlobResultGroup3.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup3.Add([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);

		extern int IFvBlobResultGroup3.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup3.Clear([In, Optional, DefaultParameterValue(-1)] int Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup3.SetDataIF([In] int lDataIF);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup3._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult pIFvBlobResult);
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		extern IEnumerator IFvBlobResultGroup3.GetEnumerator();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		extern IFvBlobResult IFvBlobResultGroup3.Item2([In] int Index);
		/// <summary>
		/// IFvBlobResultGroup3 adds Add2 and Item3. No explicit block appears for
		/// IFvBlobResultGroup4: its Count stands with IFvBlobResultGroup's, and its extra members
		/// (Add3, Item4) are the public ones above.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvBlobResultGroup3.Add2([In, MarshalAs(UnmanagedType.Interface)] IFvBlobResult2 pBlobResult, [In, Optional, DefaultParameterValue(-1)] int Index);
		/// <summary>
		/// Item3's return type, IFvBlobResult2, is the type that Add2 accepts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		extern IFvBlobResult2 IFvBlobResultGroup3.Item3([In] int Index);
		#endregion
	}

	/// <summary>
	/// FvCircleClass adds only GetDataIF to its interfaces. Like the other classes, it is created
	/// from its Guid CLSID when constructed with new.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("6ADD576E-B448-4A7A-B26D-EA305D905A7F")]
	[ComSourceInterfaces("FVDATASLib._IFvCircleEvents\0\0")]
	public class FvCircleClass : FvCircle, IFvCircle, _IFvCircleEvents_Event
	{
		/// <summary>
		/// The int comes back through an out parameter, so the caller must supply a variable.
		/// DispId 100 must match the type library entry, so it cannot be renumbered.
		/// </summary>
		[DispId(100)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetDataIF(out int lpIF);
	}

	/// <summary>
	/// Same group pattern as the blob group, with FvCircle items and two interface versions.
	/// DefaultMember names Item2, which carries DispId(0).
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[DefaultMember("Item2")]
	[ComSourceInterfaces("FVDATASLib._IFvCircleGroupEvents\0\0")]
	[Guid("1559E9B8-24F2-459E-B207-ECF02CDC205A")]
	[ComImport]
	public class FvCircleGroupClass : FvCircleGroup, IFvCircleGroup, IFvCircleGroup2, _IFvCircleGroupEvents_Event
	{
		/// <summary>
		/// As in the blob group, Index and the result are VARIANTs, so callers must cast what comes
		/// back.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object Item([In] [MarshalAs(UnmanagedType.Struct)] object Index);

		/// <summary>
		/// Items are added as FvCircle. Omitting Index sends -1.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvCircle pCircle, [In, Optional, DefaultParameterValue(-1)] int Index);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear([In, Optional, DefaultParameterValue(-1)] int Index);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetDataIF([In] int lDataIF);

		/// <summary>
		/// The caller passes the FvCircle object as an [In] argument beside the index; the method
		/// has no return value.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvCircle pIFvCircle);

		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// DispId 0 pairs with DefaultMember("Item2"), so this is the member late-bound default
		/// indexing reaches.
		/// </summary>
		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern FvCircle Item2([In] int Index);

		#region Explicit interface implementation for interface IFvCircleGroup
		/// <summary>
		/// Explicit implementations for IFvCircleGroup must keep matching the interface's
		/// signatures. IFvCircleGroup2 has no block here; its Count follows IFvCircleGroup's,
		/// and its other members resolve to the public externs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IFvCircleGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
		/// <summary>
		/// Explicit Add keeps the FvCircle argument type of the public Add, so both resolve to the
		/// same native method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCircleGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvCircle pCircle, [In, Optional, DefaultParameterValue(-1)] int Index);

		extern int IFvCircleGroup.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		extern int IFvCircleGroup2.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// Explicit Clear keeps the optional -1 index of the public form.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCircleGroup.Clear([In, Optional, DefaultParameterValue(-1)] int Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCircleGroup.SetDataIF([In] int lDataIF);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCircleGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvCircle pIFvCircle);
		/// <summary>
		/// The enumerator marshaler is repeated here because the explicit method does not inherit
		/// it from the public GetEnumerator.
		/// </summary>
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern IEnumerator IFvCircleGroup.GetEnumerator();
		#endregion
	}

	/// <summary>
	/// FvCountClass lists IFvCount before FvCount. Since no base class appears, interface order
	/// does not affect compilation.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("FVDATASLib._IFvCountEvents\0\0")]
	[Guid("CD691F44-DE81-41FD-961C-17366267A804")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class FvCountClass : IFvCount, FvCount, _IFvCountEvents_Event
	{
		/// <summary>
		/// Here GetDataIF has DispId 2, while FvCircleClass uses 100 and FvEdgeResultClass uses 5.
		/// Each number comes from its own type library entry, so they cannot be unified.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetDataIF(out int lpIF);
	}

	/// <summary>
	/// Same group pattern again, with FvCount items. DefaultMember Item2 lines up with Item2's
	/// DispId(0).
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("0CF7468D-7DB2-44A3-8F1A-988E242D8D9B")]
	[ClassInterface(ClassInterfaceType.None)]
	[DefaultMember("Item2")]
	[ComSourceInterfaces("FVDATASLib._IFvCountGroupEvents\0\0")]
	[ComImport]
	public class FvCountGroupClass : FvCountGroup, IFvCountGroup, IFvCountGroup2, _IFvCountGroupEvents_Event
	{
		/// <summary>
		/// The VARIANT index and result mean the returned object needs a cast to FvCount before
		/// use.
		/// </summary>
		[DispId(1)]
		[return: MarshalAs(UnmanagedType.Struct)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern object Item([In] [MarshalAs(UnmanagedType.Struct)] object Index);

		/// <summary>
		/// Add takes an FvCount. Index defaults to -1 when omitted.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] FvCount pCount, [In, Optional, DefaultParameterValue(-1)] int Index);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Clear([In, Optional, DefaultParameterValue(-1)] int Index);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetDataIF([In] int lDataIF);

		/// <summary>
		/// The FvCount object goes in as an [In] interface argument; nothing is returned.
		/// </summary>
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvCount pIFvCount);

		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[DispId(-4)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern IEnumerator GetEnumerator();

		/// <summary>
		/// Typed FvCount access by int index; as the default member, it is what late-bound default
		/// indexing calls.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(0)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern FvCount Item2([In] int Index);

		#region Explicit interface implementation for interface IFvCountGroup
		/// <summary>
		/// Explicit IFvCountGroup members must mirror the interface declarations, including
		/// MarshalAs and optional-parameter attributes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		extern object IFvCountGroup.Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCountGroup.Add([In, MarshalAs(UnmanagedType.Interface)] FvCount pCount, [In, Optional, DefaultParameterValue(-1)] int Index);

		extern int IFvCountGroup.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// IFvCountGroup2 has its own Count accessor, while its other members resolve to the public
		/// externs.
		/// </summary>
		extern int IFvCountGroup2.Count
		{
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCountGroup.Clear([In, Optional, DefaultParameterValue(-1)] int Index);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCountGroup.SetDataIF([In] int lDataIF);
		[MethodImpl(MethodImplOptions.InternalCall)]
		extern void IFvCountGroup._GetData([In] int Index, [In, MarshalAs(UnmanagedType.Interface)] FvCount pIFvCount);
		/// <summary>
		/// The explicit enumerator carries its own marshaler so foreach over IFvCountGroup yields a
		/// usable IEnumerator.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		extern IEnumerator IFvCountGroup.GetEnumerator();
		#endregion
	}

	/// <summary>
	/// FvEdgeResultClass follows the single-item pattern of FvCircleClass, with its own CLSID and
	/// event source.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("FVDATASLib._IFvEdgeResultEvents\0\0")]
	[Guid("69EE07A2-A051-11D5-8E38-00024404787B")]
	[ComImport]
	public class FvEdgeResultClass : FvEdgeResult, IFvEdgeResult, _IFvEdgeResultEvents_Event
	{
		/// <summary>
		/// Returns its int through an out parameter, like the other GetDataIF methods, but under
		/// DispId 5.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(5)]
		public virtual extern void GetDataIF(out int lpIF);
	}
}
