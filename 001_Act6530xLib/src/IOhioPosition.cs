/*
 * Dual COM interop interface for a position object; its only declared member, CreateOhioPosition,
 * takes a row and a column and returns another position wrapper.
 */
namespace Act6530xLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("25BEAEFC-B795-11D1-B2D1-0060080708DC"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IOhioPosition : IOhio
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x5f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        COhioPosition CreateOhioPosition([In] int inRow, [In] int inCol);
    }
}
