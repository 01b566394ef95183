namespace FVDATASLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// COM coclass wrapper for a movement; members are native.
    /// </summary>
    [ComImport, Guid("9504A355-7545-11D5-8E38-00024404787B"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("FVDATASLib._IFvMovementEvents\0\0")]
    public class FvMovementClass : IFvMovement, FvMovement, _IFvMovementEvents_Event
    {
        /// <summary>
        /// DispId 100 returns the native data handle as a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(100)]
        public virtual extern void GetDataIF(out int lpIF);
    }
}
