/*
 * Declares a COM search result whose only member, GetDataIF, returns an int through an out
 * parameter at DispId 1.
 */
namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("52B38CE1-970F-11D5-8E38-00024404787B")]
    public interface IFvSearchResult
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetDataIF(out int lpIF);
    }
}
